' Wraps a set of remote SOAP operations that each take a CodApertura value, mostly with
' CodigoVendedorPOS, NroTurno and TipoReporte filters, and return a DataSet. Every operation
' follows the same route: a blocking function sends its arguments through Invoke and casts the
' first returned object. An Async overload without state forwards to one that takes userState.
' That overload stores a callback delegate in a per-operation field on first use and starts
' InvokeAsync, whose completion lands in a private handler that raises the matching Completed
' event. Subscribe to that event before the call finishes, because the handler raises nothing when
' no handler is attached.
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
        ''' Completion callback for the GetArqueoCaja_Vueltos asynchronous call. The base class runs
        ''' it once for each request that finished, failed or was cancelled, and passes the outcome
        ''' packed as InvokeCompletedEventArgs inside the untyped arg.
        ''' </summary>
        Private Sub OnGetArqueoCaja_VueltosOperationCompleted(ByVal arg As Object)
            ' GetArqueoCaja_VueltosCompletedEvent is the backing delegate VB creates for the
            ' GetArqueoCaja_VueltosCompleted event, and it is Nothing while no handler is
            ' attached. Not binds more loosely than Is, so this reads as IsNot Nothing. With no
            ' subscriber the outcome, including any Error, is dropped silently.
            If (Not (Me.GetArqueoCaja_VueltosCompletedEvent) Is Nothing) Then
                ' The cast is required because RaiseEvent needs the Results, Error, Cancelled and
                ' UserState members, which the plain Object parameter does not expose.
                ' SendOrPostCallback fixes that parameter type to Object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array is handed over rather than one element, so the event
                ' args object decides how to read the returned value. Error and Cancelled are
                ' forwarded so a subscriber can tell a failed or cancelled call from a completed
                ' one.
                RaiseEvent GetArqueoCaja_VueltosCompleted(Me, New GetArqueoCaja_VueltosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_Vueltos_Efectivo_EOM", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_Vueltos_Efectivo_EOM(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal TipoMoneda As String) As System.Data.DataSet
            ' Invoke looks up the SOAP metadata of the calling method by this exact name, so the
            ' string has to match the name of the function carrying the SoapDocumentMethod
            ' attribute. The array order must match the parameter list: ("A", "V", 3, "R", "M")
            ' maps 3 to NroTurno and "M" to TipoMoneda. A SOAP fault surfaces here as a thrown
            ' SoapException, and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_Vueltos_Efectivo_EOM", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, TipoMoneda})
            ' Element 0 holds the operation's return value. CType turns a Nothing element into a
            ' Nothing DataSet, and any other non-DataSet type raises InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_Vueltos_Efectivo_EOMAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal TipoMoneda As String)
            ' Convenience overload that passes userState as Nothing, so the completion event
            ' carries no token to tell this call apart from other pending calls of the same
            ' operation.
            Me.GetArqueoCaja_Vueltos_Efectivo_EOMAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, TipoMoneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_Vueltos_Efectivo_EOMAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal TipoMoneda As String, ByVal userState As Object)
            ' The callback delegate is created only on the first asynchronous call and kept in
            ' this field. Every later call reuses the same SendOrPostCallback instead of building
            ' a new one.
            If (Me.GetArqueoCaja_Vueltos_Efectivo_EOMOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_Vueltos_Efectivo_EOMOperationCompleted = AddressOf Me.OnGetArqueoCaja_Vueltos_Efectivo_EOMOperationCompleted
            End If
            ' InvokeAsync returns at once. The base class posts the callback through an
            ' AsyncOperation tied to the caller's synchronization context, so in a UI application
            ' the Completed event is raised on the thread that started the call. The argument
            ' array mirrors the synchronous function, TipoMoneda included.
            Me.InvokeAsync("GetArqueoCaja_Vueltos_Efectivo_EOM", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, TipoMoneda}, Me.GetArqueoCaja_Vueltos_Efectivo_EOMOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of GetArqueoCaja_Vueltos_Efectivo_EOM, the only operation here whose
        ''' request also carries TipoMoneda. Its outcome is packed the same way as for the other
        ''' calls.
        ''' </summary>
        Private Sub OnGetArqueoCaja_Vueltos_Efectivo_EOMOperationCompleted(ByVal arg As Object)
            ' With no handler attached to GetArqueoCaja_Vueltos_Efectivo_EOMCompleted nothing is
            ' raised, so attach the handler before calling the Async overload, not afterwards.
            If (Not (Me.GetArqueoCaja_Vueltos_Efectivo_EOMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.UserState is the object that was passed to the Async overload. A call
                ' made with userState "EOM-1" reaches the subscriber carrying that value, which
                ' lets one handler serve several pending requests.
                RaiseEvent GetArqueoCaja_Vueltos_Efectivo_EOMCompleted(Me, New GetArqueoCaja_Vueltos_Efectivo_EOMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_FondoDeCaja", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_FondoDeCaja(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String) As System.Data.DataSet
            ' Same call shape as the other four-argument operations: CodApertura,
            ' CodigoVendedorPOS, NroTurno and TipoReporte, sent in that order. NroTurno is boxed
            ' from Integer and written as an integer element, so a turn of 0 is sent as 0 rather
            ' than left out.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_FondoDeCaja", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte})
            ' CType of a Nothing element gives Nothing, so a caller that reads Tables directly
            ' would then hit a NullReferenceException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_FondoDeCajaAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String)
            ' Forwards with userState Nothing, so both overloads end in the same InvokeAsync call.
            Me.GetArqueoCaja_FondoDeCajaAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_FondoDeCajaAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal userState As Object)
            ' Lazy wiring keeps one delegate for this operation, and the field stays set for the
            ' life of this proxy instance.
            If (Me.GetArqueoCaja_FondoDeCajaOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_FondoDeCajaOperationCompleted = AddressOf Me.OnGetArqueoCaja_FondoDeCajaOperationCompleted
            End If
            ' The operation name string here must equal the one passed to Invoke in
            ' GetArqueoCaja_FondoDeCaja, because the base class resolves the SOAP metadata from it
            ' in both paths.
            Me.InvokeAsync("GetArqueoCaja_FondoDeCaja", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte}, Me.GetArqueoCaja_FondoDeCajaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when a GetArqueoCaja_FondoDeCaja request completes and forwards its outcome to
        ''' GetArqueoCaja_FondoDeCajaCompleted subscribers.
        ''' </summary>
        Private Sub OnGetArqueoCaja_FondoDeCajaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_FondoDeCajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event args object is built for each completion, so each raised event
                ' describes exactly one request.
                RaiseEvent GetArqueoCaja_FondoDeCajaCompleted(Me, New GetArqueoCaja_FondoDeCajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_Egresos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_Egresos(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String) As System.Data.DataSet
            ' Blocking call: the calling thread waits for the HTTP response, bounded by the
            ' Timeout property inherited from the base protocol class.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_Egresos", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte})
            ' Returns the DataSet deserialized from the response, so each call yields a new
            ' instance built from that response.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_EgresosAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String)
            ' Delegates to the five-parameter overload with userState Nothing.
            Me.GetArqueoCaja_EgresosAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_EgresosAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal userState As Object)
            ' The check avoids rebuilding the AddressOf delegate on every call. The delegate
            ' points to the private handler below.
            If (Me.GetArqueoCaja_EgresosOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_EgresosOperationCompleted = AddressOf Me.OnGetArqueoCaja_EgresosOperationCompleted
            End If
            ' Server faults and transport errors do not escape from this call. They arrive later
            ' through invokeArgs.Error in the completion handler.
            Me.InvokeAsync("GetArqueoCaja_Egresos", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte}, Me.GetArqueoCaja_EgresosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for GetArqueoCaja_Egresos. It is called once for each started
        ''' asynchronous request, including those that ended with an error or a cancellation.
        ''' </summary>
        Private Sub OnGetArqueoCaja_EgresosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_EgresosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is true when the request was stopped through the base class
                ' CancelAsync with this call's userState. The flag reaches the subscriber
                ' unchanged.
                RaiseEvent GetArqueoCaja_EgresosCompleted(Me, New GetArqueoCaja_EgresosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_Reintegros", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_Reintegros(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String) As System.Data.DataSet
            ' The element types written to the request come from this function's parameter
            ' declarations, which the base class reads through reflection. Changing a parameter
            ' type here changes what is sent over the wire.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_Reintegros", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte})
            ' Only one return value is declared, so index 0 is the DataSet the operation returned.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_ReintegrosAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String)
            ' Forwards to the stateful overload with Nothing as the token.
            Me.GetArqueoCaja_ReintegrosAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_ReintegrosAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal userState As Object)
            If (Me.GetArqueoCaja_ReintegrosOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_ReintegrosOperationCompleted = AddressOf Me.OnGetArqueoCaja_ReintegrosOperationCompleted
            End If
            ' Only the request is started here. The DataSet arrives through
            ' GetArqueoCaja_ReintegrosCompleted once OnGetArqueoCaja_ReintegrosOperationCompleted
            ' runs.
            Me.InvokeAsync("GetArqueoCaja_Reintegros", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte}, Me.GetArqueoCaja_ReintegrosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards GetArqueoCaja_Reintegros outcomes without inspecting invokeArgs.Error. Failures
        ''' therefore reach the subscriber as data rather than being thrown.
        ''' </summary>
        Private Sub OnGetArqueoCaja_ReintegrosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_ReintegrosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArqueoCaja_ReintegrosCompleted(Me, New GetArqueoCaja_ReintegrosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_EgresosNC", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_EgresosNC(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String) As System.Data.DataSet
            ' GetArqueoCaja_EgresosNC takes the same four filters as GetArqueoCaja_Egresos but has
            ' its own action in the SoapDocumentMethod attribute. The Wrapped parameter style
            ' sends the four arguments as child elements of one element named after the operation.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_EgresosNC", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte})
            ' Literal use means the response is read against the schema without SOAP encoding. The
            ' DataSet is rebuilt from the schema and data the server sends inline.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_EgresosNCAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String)
            ' Stateless shortcut into the overload below.
            Me.GetArqueoCaja_EgresosNCAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_EgresosNCAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal userState As Object)
            ' Assigned once per instance, after which later calls read the stored delegate.
            If (Me.GetArqueoCaja_EgresosNCOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_EgresosNCOperationCompleted = AddressOf Me.OnGetArqueoCaja_EgresosNCOperationCompleted
            End If
            ' Each call to this overload starts an independent request and neither waits for nor
            ' cancels an earlier GetArqueoCaja_EgresosNC call.
            Me.InvokeAsync("GetArqueoCaja_EgresosNC", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte}, Me.GetArqueoCaja_EgresosNCOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for GetArqueoCaja_EgresosNC, raised only when a handler is attached.
        ''' </summary>
        Private Sub OnGetArqueoCaja_EgresosNCOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_EgresosNCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArqueoCaja_EgresosNCCompleted(Me, New GetArqueoCaja_EgresosNCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_AnticiposGenerados", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_AnticiposGenerados(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String) As System.Data.DataSet
            ' Arguments are sent in positional order. Swapping CodApertura and CodigoVendedorPOS
            ' still compiles because both are String, but each value is then sent under the
            ' other's element name.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_AnticiposGenerados", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_AnticiposGeneradosAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String)
            ' Supplies Nothing as userState.
            Me.GetArqueoCaja_AnticiposGeneradosAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_AnticiposGeneradosAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal userState As Object)
            If (Me.GetArqueoCaja_AnticiposGeneradosOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_AnticiposGeneradosOperationCompleted = AddressOf Me.OnGetArqueoCaja_AnticiposGeneradosOperationCompleted
            End If
            ' Both paths for GetArqueoCaja_AnticiposGenerados build the same four-element array
            ' under the same operation name, so they stay in step when either one is edited.
            Me.InvokeAsync("GetArqueoCaja_AnticiposGenerados", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte}, Me.GetArqueoCaja_AnticiposGeneradosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetArqueoCaja_AnticiposGeneradosCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnGetArqueoCaja_AnticiposGeneradosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_AnticiposGeneradosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArqueoCaja_AnticiposGeneradosCompleted(Me, New GetArqueoCaja_AnticiposGeneradosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_FacturaDeContado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_FacturaDeContado(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String) As System.Data.DataSet
            ' Synchronous request for GetArqueoCaja_FacturaDeContado. It goes to the Url property
            ' of this proxy instance, which every operation here shares.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_FacturaDeContado", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_FacturaDeContadoAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String)
            ' Convenience overload without a state token.
            Me.GetArqueoCaja_FacturaDeContadoAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_FacturaDeContadoAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal userState As Object)
            If (Me.GetArqueoCaja_FacturaDeContadoOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_FacturaDeContadoOperationCompleted = AddressOf Me.OnGetArqueoCaja_FacturaDeContadoOperationCompleted
            End If
            ' Starts the request and returns. The handler stored just above is what the base class
            ' calls when the response arrives.
            Me.InvokeAsync("GetArqueoCaja_FacturaDeContado", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte}, Me.GetArqueoCaja_FacturaDeContadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Packs the GetArqueoCaja_FacturaDeContado outcome for subscribers of its Completed event.
        ''' </summary>
        Private Sub OnGetArqueoCaja_FacturaDeContadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_FacturaDeContadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArqueoCaja_FacturaDeContadoCompleted(Me, New GetArqueoCaja_FacturaDeContadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_FacturaCredito", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_FacturaCredito(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String) As System.Data.DataSet
            ' Takes the same argument list as GetArqueoCaja_FacturaDeContado, and only the
            ' operation name and SOAP action differ.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_FacturaCredito", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_FacturaCreditoAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String)
            Me.GetArqueoCaja_FacturaCreditoAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_FacturaCreditoAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal userState As Object)
            ' Each operation keeps its own delegate field, so wiring GetArqueoCaja_FacturaCredito
            ' leaves every other operation's delegate untouched.
            If (Me.GetArqueoCaja_FacturaCreditoOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_FacturaCreditoOperationCompleted = AddressOf Me.OnGetArqueoCaja_FacturaCreditoOperationCompleted
            End If
            Me.InvokeAsync("GetArqueoCaja_FacturaCredito", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte}, Me.GetArqueoCaja_FacturaCreditoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArqueoCaja_FacturaCreditoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_FacturaCreditoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args type is specific to this operation, so only handlers with the
                ' matching signature can subscribe to GetArqueoCaja_FacturaCreditoCompleted.
                RaiseEvent GetArqueoCaja_FacturaCreditoCompleted(Me, New GetArqueoCaja_FacturaCreditoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTotales_OM", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTotales_OM(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String) As System.Data.DataSet
            ' GetTotales_OM takes the same four filters, but its name lacks the GetArqueoCaja_
            ' prefix. The string here must still match the function name exactly.
            Dim results() As Object = Me.Invoke("GetTotales_OM", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTotales_OMAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String)
            Me.GetTotales_OMAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTotales_OMAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal userState As Object)
            If (Me.GetTotales_OMOperationCompleted Is Nothing) Then
                Me.GetTotales_OMOperationCompleted = AddressOf Me.OnGetTotales_OMOperationCompleted
            End If
            ' Uses the same name string as the synchronous path.
            Me.InvokeAsync("GetTotales_OM", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte}, Me.GetTotales_OMOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for GetTotales_OM, guarded by the same subscriber check as the other
        ''' handlers.
        ''' </summary>
        Private Sub OnGetTotales_OMOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTotales_OMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTotales_OMCompleted(Me, New GetTotales_OMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_PaseBoveda", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_PaseBoveda(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String) As System.Data.DataSet
            ' Blocking GetArqueoCaja_PaseBoveda request. A caller on a UI thread can use the Async
            ' overloads instead to keep the interface responsive while waiting.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_PaseBoveda", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_PaseBovedaAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String)
            Me.GetArqueoCaja_PaseBovedaAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_PaseBovedaAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal userState As Object)
            If (Me.GetArqueoCaja_PaseBovedaOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_PaseBovedaOperationCompleted = AddressOf Me.OnGetArqueoCaja_PaseBovedaOperationCompleted
            End If
            ' userState goes straight to InvokeAsync and comes back unchanged in the completion
            ' handler.
            Me.InvokeAsync("GetArqueoCaja_PaseBoveda", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte}, Me.GetArqueoCaja_PaseBovedaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the GetArqueoCaja_PaseBoveda outcome to its Completed subscribers.
        ''' </summary>
        Private Sub OnGetArqueoCaja_PaseBovedaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_PaseBovedaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArqueoCaja_PaseBovedaCompleted(Me, New GetArqueoCaja_PaseBovedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_IGTF", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_IGTF(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String) As System.Data.DataSet
            ' GetArqueoCaja_IGTF request with the four common filters in the common order.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_IGTF", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_IGTFAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String)
            Me.GetArqueoCaja_IGTFAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_IGTFAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoReporte As String, ByVal userState As Object)
            If (Me.GetArqueoCaja_IGTFOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_IGTFOperationCompleted = AddressOf Me.OnGetArqueoCaja_IGTFOperationCompleted
            End If
            ' Starts the GetArqueoCaja_IGTF request under the same name and argument order as its
            ' synchronous function.
            Me.InvokeAsync("GetArqueoCaja_IGTF", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoReporte}, Me.GetArqueoCaja_IGTFOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArqueoCaja_IGTFOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_IGTFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event carries the same four outcome values that every other operation's
                ' event carries.
                RaiseEvent GetArqueoCaja_IGTFCompleted(Me, New GetArqueoCaja_IGTFCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetStructuraTablasCierre", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStructuraTablasCierre(ByVal CodApertura As String) As System.Data.DataSet
            ' The only operation here filtered by CodApertura alone. The request carries a
            ' one-element array, so CodigoVendedorPOS, NroTurno and TipoReporte are not sent at
            ' all.
            Dim results() As Object = Me.Invoke("GetStructuraTablasCierre", New Object() {CodApertura})
            ' The DataSet comes back whole, holding whatever tables and columns the server put in
            ' it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetStructuraTablasCierreAsync(ByVal CodApertura As String)
            ' Forwards with a Nothing token.
            Me.GetStructuraTablasCierreAsync(CodApertura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetStructuraTablasCierreAsync(ByVal CodApertura As String, ByVal userState As Object)
            ' The delegate for GetStructuraTablasCierre is wired on first use, like the others.
            If (Me.GetStructuraTablasCierreOperationCompleted Is Nothing) Then
                Me.GetStructuraTablasCierreOperationCompleted = AddressOf Me.OnGetStructuraTablasCierreOperationCompleted
            End If
            ' The single-element array must match the one-parameter signature. Adding a parameter
            ' means updating both this array and the synchronous one.
            Me.InvokeAsync("GetStructuraTablasCierre", New Object() {CodApertura}, Me.GetStructuraTablasCierreOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of GetStructuraTablasCierre requests.
        ''' </summary>
        Private Sub OnGetStructuraTablasCierreOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetStructuraTablasCierreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStructuraTablasCierreCompleted(Me, New GetStructuraTablasCierreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_MontosporVendedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_MontosporVendedor(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer) As System.Data.DataSet
            ' Three-argument operation with no TipoReporte, so the array holds CodApertura,
            ' CodigoVendedorPOS and NroTurno. ("A", "V", 1) sends NroTurno 1 for CodigoVendedorPOS
            ' "V".
            Dim results() As Object = Me.Invoke("GetArqueoCaja_MontosporVendedor", New Object() {CodApertura, CodigoVendedorPOS, NroTurno})
            ' Element 0 is cast to DataSet, as in every other function here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArqueoCaja_MontosporVendedorAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer)
            ' Stateless overload that passes Nothing as the extra userState argument to the
            ' four-argument overload.
            Me.GetArqueoCaja_MontosporVendedorAsync(CodApertura, CodigoVendedorPOS, NroTurno, Nothing)
        End Sub
        
    End Class
    
End Namespace
