' Client-side proxy for a SOAP web service. The SAPWS class turns each remote operation into a
' blocking method. That method calls the inherited Invoke and casts the first returned element.
' Each operation also gets a pair of async overloads that start the call with InvokeAsync and
' later raise a completion event. Each async path caches one callback delegate per operation,
' created on first use and reused after, and that callback wraps the protocol's
' InvokeCompletedEventArgs in a typed event-args object. The event-args classes in the namespace
' share one pattern: they keep the raw results array and expose a Result property that rethrows
' any error or cancellation before casting element zero to a String or a DataSet.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPB1

    Partial Public Class SAPWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The action string goes out as the SOAPAction header and must match what the server
        ''' expects. Literal use with Wrapped style writes the arguments as child elements of one
        ''' wrapper element named after the operation, in the request namespace, and reads the reply
        ''' the same way from the response namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/BorrarEntregaInvIntegrador", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function BorrarEntregaInvIntegrador(ByVal DocEntry As String) As String
            ' The first argument to Invoke must equal this method's own name, because the protocol
            ' looks up this method's SOAP attributes and parameter list by that name. Renaming the
            ' method without changing the string breaks the call. Invoke blocks until the reply
            ' arrives and throws a SoapException when the server returns a fault.
            Dim results() As Object = Me.Invoke("BorrarEntregaInvIntegrador", New Object() {DocEntry})
            ' results holds the deserialized return value followed by any out parameters. This
            ' operation has only a return value, so element 0 is the String reply.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Shortcut that starts the call with Nothing as user state, so a handler cannot tell
        ''' overlapping calls of this operation apart by UserState.
        ''' </summary>
        Public Overloads Sub BorrarEntregaInvIntegradorAsync(ByVal DocEntry As String)
            Me.BorrarEntregaInvIntegradorAsync(DocEntry, Nothing)
        End Sub

        ''' <summary>
        ''' Returns at once. The reply arrives later through the BorrarEntregaInvIntegradorCompleted
        ''' event, not through a return value.
        ''' </summary>
        Public Overloads Sub BorrarEntregaInvIntegradorAsync(ByVal DocEntry As String, ByVal userState As Object)
            ' The delegate is built on first use and cached in the field, so later calls reuse one
            ' instance instead of creating a new delegate each time.
            If (Me.BorrarEntregaInvIntegradorOperationCompleted Is Nothing) Then
                Me.BorrarEntregaInvIntegradorOperationCompleted = AddressOf Me.OnBorrarEntregaInvIntegradorOperationCompleted
            End If
            ' userState travels with the call and comes back unchanged in the event args. It is
            ' also the key CancelAsync uses to find this call, so concurrent calls that must be
            ' cancelled separately need distinct userState objects.
            Me.InvokeAsync("BorrarEntregaInvIntegrador", New Object() {DocEntry}, Me.BorrarEntregaInvIntegradorOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when InvokeAsync finishes, whether by success, fault or cancellation. arg carries
        ''' the protocol's InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnBorrarEntregaInvIntegradorOperationCompleted(ByVal arg As Object)
            ' BorrarEntregaInvIntegradorCompletedEvent is the backing field Visual Basic creates
            ' for the event. When nobody has subscribed it is Nothing, and the finished call's
            ' result and any error are dropped without notice.
            If (Not (Me.BorrarEntregaInvIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on as they are. Nothing is
                ' checked here, so a failure only surfaces when a handler reads Error or Result.
                RaiseEvent BorrarEntregaInvIntegradorCompleted(Me, New BorrarEntregaInvIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same document/literal wrapped binding as the operation above. Here the reply element
        ''' carries a serialized DataSet, which the protocol rebuilds before returning.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetURLEntregaSucursal", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetURLEntregaSucursal(ByVal SucursalDocEntry As String) As System.Data.DataSet
            ' One parameter, so the array has one element, in the position of SucursalDocEntry in
            ' the declaration.
            Dim results() As Object = Me.Invoke("GetURLEntregaSucursal", New Object() {SucursalDocEntry})
            ' The cast assumes element 0 was deserialized as a DataSet. Any other type raises
            ' InvalidCastException here, on the client.
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Delegates to the two-argument overload with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetURLEntregaSucursalAsync(ByVal SucursalDocEntry As String)
            Me.GetURLEntregaSucursalAsync(SucursalDocEntry, Nothing)
        End Sub

        Public Overloads Sub GetURLEntregaSucursalAsync(ByVal SucursalDocEntry As String, ByVal userState As Object)
            ' Each operation has its own cached delegate, so completions of this operation are
            ' routed only to OnGetURLEntregaSucursalOperationCompleted.
            If (Me.GetURLEntregaSucursalOperationCompleted Is Nothing) Then
                Me.GetURLEntregaSucursalOperationCompleted = AddressOf Me.OnGetURLEntregaSucursalOperationCompleted
            End If
            ' InvokeAsync captures the synchronization context of the calling thread. In a Windows
            ' Forms or WPF app started from the UI thread, the completion event is therefore
            ' raised back on that UI thread.
            Me.InvokeAsync("GetURLEntregaSucursal", New Object() {SucursalDocEntry}, Me.GetURLEntregaSucursalOperationCompleted, userState)
        End Sub

        Private Sub OnGetURLEntregaSucursalOperationCompleted(ByVal arg As Object)
            ' With no subscriber to GetURLEntregaSucursalCompleted, the returned DataSet is
            ' discarded.
            If (Not (Me.GetURLEntregaSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should test Error and Cancelled before reading Result, which throws in
                ' either case.
                RaiseEvent GetURLEntregaSucursalCompleted(Me, New GetURLEntregaSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Two parameters become two child elements inside the wrapper, written in declaration
        ''' order: DocEntry, then Modelo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/GetExistenciaSAPEntregaPorInventarioSucursal", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetExistenciaSAPEntregaPorInventarioSucursal(ByVal DocEntry As String, ByVal Modelo As String) As System.Data.DataSet
            ' The array {DocEntry, Modelo} must mirror that order. Swapping the elements would
            ' send each value under the other parameter's element name, with no error on the
            ' client.
            Dim results() As Object = Me.Invoke("GetExistenciaSAPEntregaPorInventarioSucursal", New Object() {DocEntry, Modelo})
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Passes Nothing as user state to the three-argument overload.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPEntregaPorInventarioSucursalAsync(ByVal DocEntry As String, ByVal Modelo As String)
            Me.GetExistenciaSAPEntregaPorInventarioSucursalAsync(DocEntry, Modelo, Nothing)
        End Sub

        ''' <summary>
        ''' Same caching and dispatch steps as the other async overloads, with both arguments
        ''' forwarded in declaration order.
        ''' </summary>
        Public Overloads Sub GetExistenciaSAPEntregaPorInventarioSucursalAsync(ByVal DocEntry As String, ByVal Modelo As String, ByVal userState As Object)
            If (Me.GetExistenciaSAPEntregaPorInventarioSucursalOperationCompleted Is Nothing) Then
                Me.GetExistenciaSAPEntregaPorInventarioSucursalOperationCompleted = AddressOf Me.OnGetExistenciaSAPEntregaPorInventarioSucursalOperationCompleted
            End If
            ' Same operation name and argument array as the blocking call; only the callback and
            ' userState are added.
            Me.InvokeAsync("GetExistenciaSAPEntregaPorInventarioSucursal", New Object() {DocEntry, Modelo}, Me.GetExistenciaSAPEntregaPorInventarioSucursalOperationCompleted, userState)
        End Sub

        Private Sub OnGetExistenciaSAPEntregaPorInventarioSucursalOperationCompleted(ByVal arg As Object)
            ' The event is raised only when at least one handler is attached; otherwise the
            ' completed call leaves no trace.
            If (Not (Me.GetExistenciaSAPEntregaPorInventarioSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args expose the DataSet reply through Result once the base class has
                ' checked for errors and cancellation.
                RaiseEvent GetExistenciaSAPEntregaPorInventarioSucursalCompleted(Me, New GetExistenciaSAPEntregaPorInventarioSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Three parameters, one of them a DataSet. The protocol writes Datos with its schema and
        ''' data, so the server can rebuild its tables and columns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.example/SincronizarEntragaTransaccional", RequestNamespace:="http://www.norvalor.example/", ResponseNamespace:="http://www.norvalor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SincronizarEntragaTransaccional(ByVal Documento As String, ByVal Sucursal As String, ByVal Datos As System.Data.DataSet) As String
            ' Example: Documento "A1", Sucursal "S2" and a DataSet holding one table become three
            ' child elements in that order inside the wrapper. The String reply comes back as
            ' element 0.
            Dim results() As Object = Me.Invoke("SincronizarEntragaTransaccional", New Object() {Documento, Sucursal, Datos})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Passes Nothing as user state to the four-argument overload.
        ''' </summary>
        Public Overloads Sub SincronizarEntragaTransaccionalAsync(ByVal Documento As String, ByVal Sucursal As String, ByVal Datos As System.Data.DataSet)
            Me.SincronizarEntragaTransaccionalAsync(Documento, Sucursal, Datos, Nothing)
        End Sub

        ''' <summary>
        ''' The DataSet is passed by reference to InvokeAsync and is written to the request on a
        ''' later step. Changing Datos before the completion event fires can therefore affect what
        ''' is sent.
        ''' </summary>
        Public Overloads Sub SincronizarEntragaTransaccionalAsync(ByVal Documento As String, ByVal Sucursal As String, ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarEntragaTransaccionalOperationCompleted Is Nothing) Then
                Me.SincronizarEntragaTransaccionalOperationCompleted = AddressOf Me.OnSincronizarEntragaTransaccionalOperationCompleted
            End If
            ' The argument array matches the blocking call's array element for element.
            Me.InvokeAsync("SincronizarEntragaTransaccional", New Object() {Documento, Sucursal, Datos}, Me.SincronizarEntragaTransaccionalOperationCompleted, userState)
        End Sub

        Private Sub OnSincronizarEntragaTransaccionalOperationCompleted(ByVal arg As Object)
            ' Same subscriber check as the other callbacks: no handler means the String reply and
            ' any error are dropped.
            If (Not (Me.SincronizarEntragaTransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply is read later through Result on the typed args.
                RaiseEvent SincronizarEntragaTransaccionalCompleted(Me, New SincronizarEntragaTransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Shadows hides the base member's name in this class, but the body only forwards the call.
        ''' A pending call started with the same userState completes with Cancelled set to True, and
        ''' its completion handler still runs.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' This guard returns False before New Uri is reached.
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, so only
            ' absolute URLs get past this line.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Typed completion data for an asynchronous call whose reply is a DataSet. DebuggerStepThrough
    ''' makes the debugger step over its members, and DesignerCategory("code") opens the file in the
    ''' code view rather than a component designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetSerialesSAPSucursalIntegradorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' The raw results array handed over by the protocol. It is kept by reference and read only
        ''' through Result.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can build one. Error, cancellation and user state
        ''' go to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' A guarded accessor: reading it after a failed or cancelled call throws instead of
        ''' returning a value.
        ''' </summary>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' Error is set, and an InvalidOperationException when Cancelled is True.
                Me.RaiseExceptionIfNecessary()
                ' Element 0 is the return value. CType turns a Nothing element into a Nothing
                ' DataSet, so a handler must still test the value before use.
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same shape as the class above, but its Result is a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class SincronizarSerialesTransaccionalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is stored, not copied, so whoever built the args must not reuse it for
            ' another call.
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                ' CType to String throws InvalidCastException if element 0 holds anything other
                ' than a String or Nothing.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A DataSet-returning variant. Its Result is read the same guarded way: exception first, then
    ''' the cast of element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListadoFacturasPorEnviarSAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                ' A reply with no rows still yields a DataSet here; only a Nothing element gives
                ' Nothing.
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListadoFacturasPorEnviarSAPLineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                ' Cast of the first results element, reached only after the error and cancellation
                ' checks pass.
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetArticulosFacturasPorEnviarSAPLineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A String-returning variant. Its Result throws on error or cancellation before the cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A String-returning variant with the same constructor and guard as the other String results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UpdateFacturaEnviadoASAPIntegradorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                ' When Error is set, this line is never reached, because the guard above has
                ' already thrown.
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListadoCobrosPorEnviarSAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListadoCobrosPorEnviarSAPLINECompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A String-returning variant of the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UpdateCobroEnviadoASAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListadoNotasCreditoPorEnviarSAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListadoNotasPorEnviarSAPLineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A String-returning variant of the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UpdateNotasEnviadoASAPIntegradorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListadoVueltosPorEnviarSAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListadoVueltosByCodigoPorEnviarSAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A String-returning variant of the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UpdateVueltosEnviadoASAPIntegradorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListadoDeAjustesPorEnviarSAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListadoAjustesByCodigoPorEnviarSAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A String-returning variant of the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UpdateAjustesEnviadoASAPIntegradorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetComprobanteRetencionIVAPorEnviarSAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetComprobanteRetencionIVAPorEnviarSAPLINECompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A String-returning variant of the same pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class UpdateComprobanteRetencionIVAEnviadoASAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetVerificaDocumentosCompletosPorEnviarASAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetArticuloConsultaEntradaASAPCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetListaFacturasHDRPorEnviarSAPB1_IndividualCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetDatosFacturaPorEnviarSAPB1_IndividualCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same DataSet pattern as the classes above; reading Result inside a handler that has already
    ''' checked Error and Cancelled avoids the exception path.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class GetArticulosFacturaPorEnviarSAP_IndividualCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary()
                ' Only element 0 is read, so any later elements in the results array are ignored
                ' by this class.
                Return CType(Me.results(0), System.Data.DataSet)
            End Get
        End Property
    End Class

End Namespace
