' Calls operations on a remote SOAP web service from the client side. Each operation comes in two
' forms: a blocking function that returns the reply, and a pair of Async overloads that start the
' call and report back through a Completed event. Every blocking function hands its operation name
' and an argument array to the inherited Invoke, then casts the first element of the reply. The
' Async path creates one completion delegate per operation, stores it in a field, and passes it to
' InvokeAsync. When the call ends, that delegate wraps the outcome in an operation-specific
' event-args object and raises the event. Arguments are matched by position, so their order in
' each Object array must follow the operation's parameter order.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization
Namespace ServicioP2K12
Partial Public Class P2K12WS
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    '''<remarks/>
    Public Event ProfitSincronizarImpuestos2K12Completed As ProfitSincronizarImpuestos2K12CompletedEventHandler

    '''<remarks/>
    Public Event ProfitGetExistenciasLote2k12Completed As ProfitGetExistenciasLote2k12CompletedEventHandler

    '''<remarks/>
    Public Event ProfitGetExistenciasLote2k12TransaccionalCompleted As ProfitGetExistenciasLote2k12TransaccionalCompletedEventHandler

    '''<remarks/>
    Public Event ProfitSincronizarExistenciasLote2K12Completed As ProfitSincronizarExistenciasLote2K12CompletedEventHandler

    '''<remarks/>
    Public Event ProfitGetPedidosOrCotizacionesCompleted As ProfitGetPedidosOrCotizacionesCompletedEventHandler

    '''<remarks/>
    Public Event ProfitGetPedidosOrCotizacionDsALL2k12Completed As ProfitGetPedidosOrCotizacionDsALL2k12CompletedEventHandler

    '''<remarks/>
    Public Event UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12Completed As UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12CompletedEventHandler

    '''<remarks/>
    Public Event InsertFacturaEnEsperaPedidoCotizacionProfitCompleted As InsertFacturaEnEsperaPedidoCotizacionProfitCompletedEventHandler

    '''<remarks/>
    Public Event ProfitGetFacturasSincronizarCompleted As ProfitGetFacturasSincronizarCompletedEventHandler

    '''<remarks/>
    Public Event ProfitGetFacturasProfitDsALLCompleted As ProfitGetFacturasProfitDsALLCompletedEventHandler

    '''<remarks/>
    Public Event InsertFacturaRealizadaProfitCompleted As InsertFacturaRealizadaProfitCompletedEventHandler

    '''<remarks/>
    Public Event UpdateFacturaEnviadoAKLKProfitCompleted As UpdateFacturaEnviadoAKLKProfitCompletedEventHandler

#Region "SiatNORVALOR25042023"

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetParametrizacionSelectAll() As System.Data.DataSet
        ' An Object array declared with upper bound -1 has zero elements, so the request carries
        ' no parameters. Invoke blocks until the reply arrives and throws if the call fails, so
        ' callers get an exception rather than a result.
        Dim results() As Object = Me.Invoke("GetParametrizacionSelectAll", New Object(-1) {})
        ' Element 0 of the reply array holds the return value. CType yields Nothing when that
        ' element is Nothing, and throws InvalidCastException if it holds some other type.
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub GetParametrizacionSelectAllAsync()
        ' Passing Nothing as userState leaves handlers with no caller-supplied value to tell this
        ' call's completion apart from others.
        Me.GetParametrizacionSelectAllAsync(Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetParametrizacionSelectAllAsync(ByVal userState As Object)
        ' The delegate is built only on the first asynchronous call and reused afterwards. The
        ' field must be set before InvokeAsync receives it, otherwise no callback would be
        ' registered.
        If (Me.GetParametrizacionSelectAllOperationCompleted Is Nothing) Then
            Me.GetParametrizacionSelectAllOperationCompleted = AddressOf Me.OnGetParametrizacionSelectAllOperationCompleted
        End If
        ' InvokeAsync returns at once. Any error or cancellation arrives later through the
        ' delegate, not as an exception at this point.
        Me.InvokeAsync("GetParametrizacionSelectAll", New Object(-1) {}, Me.GetParametrizacionSelectAllOperationCompleted, userState)
    End Sub

    Private Sub OnGetParametrizacionSelectAllOperationCompleted(ByVal arg As Object)
        ' GetParametrizacionSelectAllCompletedEvent is the backing field Visual Basic creates for
        ' the event. It is Nothing when no handler is attached, and in that case the reply is
        ' discarded without notice.
        If (Not (Me.GetParametrizacionSelectAllCompletedEvent) Is Nothing) Then
            ' The callback parameter is typed as Object, so this cast relies on InvokeAsync
            ' supplying InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed through unchanged. A failed or
            ' cancelled call therefore reaches handlers through these values rather than as an
            ' exception thrown here.
            RaiseEvent GetParametrizacionSelectAllCompleted(Me, New GetParametrizacionSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionIntegracion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetParametrizacionIntegracion() As System.Data.DataSet
        ' Works the same way as GetParametrizacionSelectAll: no parameters, a blocking call, and
        ' the first reply element cast to DataSet.
        Dim results() As Object = Me.Invoke("GetParametrizacionIntegracion", New Object(-1) {})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub GetParametrizacionIntegracionAsync()
        ' Forwards to the two-argument overload, which holds this operation's only dispatch logic.
        Me.GetParametrizacionIntegracionAsync(Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetParametrizacionIntegracionAsync(ByVal userState As Object)
        ' Each operation keeps its own delegate field, so finishing this call never raises another
        ' operation's event.
        If (Me.GetParametrizacionIntegracionOperationCompleted Is Nothing) Then
            Me.GetParametrizacionIntegracionOperationCompleted = AddressOf Me.OnGetParametrizacionIntegracionOperationCompleted
        End If
        ' The operation name must match the one used by the blocking function, so both paths reach
        ' the same remote operation.
        Me.InvokeAsync("GetParametrizacionIntegracion", New Object(-1) {}, Me.GetParametrizacionIntegracionOperationCompleted, userState)
    End Sub

    Private Sub OnGetParametrizacionIntegracionOperationCompleted(ByVal arg As Object)
        ' Skipped when nothing has subscribed to GetParametrizacionIntegracionCompleted.
        If (Not (Me.GetParametrizacionIntegracionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetParametrizacionIntegracionCompleted(Me, New GetParametrizacionIntegracionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetClienteSelectRif", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetClienteSelectRif(ByVal Rif As String) As System.Data.DataSet
        ' Rif becomes the only element of the argument array, which matches the operation's single
        ' parameter.
        Dim results() As Object = Me.Invoke("GetClienteSelectRif", New Object() {Rif})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub GetClienteSelectRifAsync(ByVal Rif As String)
        ' Forwards with a Nothing userState. Rif is passed along unchanged.
        Me.GetClienteSelectRifAsync(Rif, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetClienteSelectRifAsync(ByVal Rif As String, ByVal userState As Object)
        If (Me.GetClienteSelectRifOperationCompleted Is Nothing) Then
            Me.GetClienteSelectRifOperationCompleted = AddressOf Me.OnGetClienteSelectRifOperationCompleted
        End If
        ' Rif is packed the same way as in the blocking call, so both paths send identical
        ' requests.
        Me.InvokeAsync("GetClienteSelectRif", New Object() {Rif}, Me.GetClienteSelectRifOperationCompleted, userState)
    End Sub

    Private Sub OnGetClienteSelectRifOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetClienteSelectRifCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetClienteSelectRifCompleted(Me, New GetClienteSelectRifCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarCliente2K12", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function ProfitIntegrarCliente2K12(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
        ' Datos is first and DatosConfiguracion second. Swapping them here would put each data set
        ' in the other's parameter slot, and the compiler would not catch it.
        Dim results() As Object = Me.Invoke("ProfitIntegrarCliente2K12", New Object() {Datos, DatosConfiguracion})
        ' This operation's reply is a String rather than a DataSet, so element 0 is cast to
        ' String. A missing value gives Nothing.
        Return CType(results(0), String)
    End Function

    '''<remarks/>
    Public Overloads Sub ProfitIntegrarCliente2K12Async(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
        Me.ProfitIntegrarCliente2K12Async(Datos, DatosConfiguracion, Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub ProfitIntegrarCliente2K12Async(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
        ' Uses the same lazy setup as the other operations. The delegate created here is shared by
        ' every later ProfitIntegrarCliente2K12Async call on this instance.
        If (Me.ProfitIntegrarCliente2K12OperationCompleted Is Nothing) Then
            Me.ProfitIntegrarCliente2K12OperationCompleted = AddressOf Me.OnProfitIntegrarCliente2K12OperationCompleted
        End If
        ' The argument order must match the blocking call: Datos first, then DatosConfiguracion.
        Me.InvokeAsync("ProfitIntegrarCliente2K12", New Object() {Datos, DatosConfiguracion}, Me.ProfitIntegrarCliente2K12OperationCompleted, userState)
    End Sub

    Private Sub OnProfitIntegrarCliente2K12OperationCompleted(ByVal arg As Object)
        ' Skipped when no handler is attached, so the returned String is lost unless something has
        ' subscribed to the event.
        If (Not (Me.ProfitIntegrarCliente2K12CompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ProfitIntegrarCliente2K12Completed(Me, New ProfitIntegrarCliente2K12CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '''<remarks/>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturasPorEnviarProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetFacturasPorEnviarProfit() As System.Data.DataSet
        ' Takes no arguments and returns the reply cast to DataSet, in the same way as the other
        ' parameterless operations.
        Dim results() As Object = Me.Invoke("GetFacturasPorEnviarProfit", New Object(-1) {})
        Return CType(results(0), System.Data.DataSet)
    End Function

    '''<remarks/>
    Public Overloads Sub GetFacturasPorEnviarProfitAsync()
        ' Forwards with Nothing as userState, the same as the other single-overload wrappers.
        Me.GetFacturasPorEnviarProfitAsync(Nothing)
    End Sub

    '''<remarks/>
    Public Overloads Sub GetFacturasPorEnviarProfitAsync(ByVal userState As Object)
        ' Created once per instance. Later asynchronous calls reuse the stored delegate.
        If (Me.GetFacturasPorEnviarProfitOperationCompleted Is Nothing) Then
            Me.GetFacturasPorEnviarProfitOperationCompleted = AddressOf Me.OnGetFacturasPorEnviarProfitOperationCompleted
        End If
        Me.InvokeAsync("GetFacturasPorEnviarProfit", New Object(-1) {}, Me.GetFacturasPorEnviarProfitOperationCompleted, userState)
    End Sub

    Private Sub OnGetFacturasPorEnviarProfitOperationCompleted(ByVal arg As Object)
        ' The event is raised only when at least one handler is attached.
        If (Not (Me.GetFacturasPorEnviarProfitCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event args carry the raw results array together with the error, cancellation
            ' flag and caller state from this call.
            RaiseEvent GetFacturasPorEnviarProfitCompleted(Me, New GetFacturasPorEnviarProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub


#End Region

End Class
End Namespace
