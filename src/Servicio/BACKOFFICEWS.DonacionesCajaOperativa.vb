' Wraps remote SOAP operations of a back-office web service so that callers can fetch donation
' campaigns, operating cash boxes and available balances as DataSets, and can submit campaign,
' balance and vault-audit changes whose outcome comes back as a String. Most operations appear
' three ways: a blocking function that calls Invoke and casts element 0 of the reply, a short
' async overload that passes Nothing as user state, and a full async overload that calls
' InvokeAsync. In the async path, a private handler later turns the reply into a public Completed
' event. InvokeAsync finds the SOAP metadata and parameter layout through the blocking function of
' the same name, so each async path depends on that function keeping its name, attribute and
' parameter order. Each operation caches one completion delegate per proxy instance, created on
' first async use. Failures are thrown as exceptions on the blocking path but arrive inside the
' event arguments on the async path.
Namespace Servicio
Partial Public Class BACKOFFICEWS
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

#Region " Campañna Donaciones "

    '' Select All
    '' Select All activas
    '' Select All by Codigo
    '' CreateUpdate 

#End Region

#Region " AuditoriaBoveda "

    '' CreateUpdate_AuditoriaBoveda

#End Region

#Region " Saldo Disponible "

#End Region

#Region " Caja Operativa "

    '' Select All 
    '' Select by ID
    '' Select principal y abiertas

#End Region

#Region "Section Campaña Donaciones"
    ''' <summary>
    ''' Completion handler for the GetCampaniasDonacionesAll operation: it turns the library's
    ''' generic completion data into that operation's own event arguments and raises
    ''' GetCampaniasDonacionesAllCompleted.
    ''' </summary>
    Private Sub OnGetCampaniasDonacionesAllOperationCompleted(ByVal arg As Object)
        ' VB names an event's hidden backing field after the event plus "Event". When no handler
        ' is attached, the test skips building arguments, so the reply, including any error it
        ' carries, is dropped.
        If (Not (Me.GetCampaniasDonacionesAllCompletedEvent) Is Nothing) Then
            ' InvokeAsync hands its callback an InvokeCompletedEventArgs boxed as Object, which is
            ' why the direct CType is used here.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' All four values are passed on unchanged. Results holds the decoded reply, Error
            ' holds any failure, Cancelled shows whether CancelAsync stopped the call, and
            ' UserState is the token given at start, which lets handlers tell concurrent calls
            ' apart.
            RaiseEvent GetCampaniasDonacionesAllCompleted(Me, New GetCampaniasDonacionesAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' With Literal use and Wrapped style, the request body is one element named after the method,
    ''' with one child per parameter, here none. The action and namespaces must match the service
    ''' contract exactly or the server will not route the call.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCampaniasDonacionesActivasSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetCampaniasDonacionesActivasSelectAll() As System.Data.DataSet
        ' New Object(-1) {} has upper bound -1, so it has zero elements, matching a method without
        ' parameters. Invoke returns an array whose element 0 holds the return value.
        Dim results() As Object = Me.Invoke("GetCampaniasDonacionesActivasSelectAll", New Object(-1) {})
        ' If the reply decodes to something other than a DataSet, CType throws
        ' InvalidCastException. If the service returns no DataSet, the result is Nothing, so
        ' callers should test for Nothing before reading tables.
        Return CType(results(0), System.Data.DataSet)
    End Function

    ''' <summary>
    ''' Passing Nothing as state lets several of these calls be pending at once, but none of them
    ''' can be singled out later by CancelAsync.
    ''' </summary>
    Public Overloads Sub GetCampaniasDonacionesActivasSelectAllAsync()
        Me.GetCampaniasDonacionesActivasSelectAllAsync(Nothing)
    End Sub

    ''' <summary>
    ''' userState tags this call in the completion event and in CancelAsync. Reusing a non-null
    ''' state object while an earlier call holding it is still pending makes the base class throw.
    ''' </summary>
    Public Overloads Sub GetCampaniasDonacionesActivasSelectAllAsync(ByVal userState As Object)
        ' The delegate is built only once per proxy instance. Every concurrent call of this
        ' operation then funnels into the same handler and is told apart only by its user state.
        If (Me.GetCampaniasDonacionesActivasSelectAllOperationCompleted Is Nothing) Then
            Me.GetCampaniasDonacionesActivasSelectAllOperationCompleted = AddressOf Me.OnGetCampaniasDonacionesActivasSelectAllOperationCompleted
        End If
        ' InvokeAsync returns at once. The handler is posted through the synchronization context
        ' captured at this point, so in a UI application the event fires on the thread that
        ' started the call.
        Me.InvokeAsync("GetCampaniasDonacionesActivasSelectAll", New Object(-1) {}, Me.GetCampaniasDonacionesActivasSelectAllOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Same repackaging step, raising GetCampaniasDonacionesActivasSelectAllCompleted once the
    ''' listing reply arrives.
    ''' </summary>
    Private Sub OnGetCampaniasDonacionesActivasSelectAllOperationCompleted(ByVal arg As Object)
        ' The reply is discarded here when nobody has subscribed to the Completed event.
        If (Not (Me.GetCampaniasDonacionesActivasSelectAllCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCampaniasDonacionesActivasSelectAllCompleted(Me, New GetCampaniasDonacionesActivasSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Under Wrapped literal style the parameter name Codigo becomes the child element name, so
    ''' renaming the parameter changes the message the server receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCampaniaDonacionSelectByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetCampaniaDonacionSelectByCodigo(ByVal Codigo As String) As System.Data.DataSet
        ' Invoke maps array positions onto the declared parameters of the function named in the
        ' first argument, so this one-element array must mirror its single parameter.
        Dim results() As Object = Me.Invoke("GetCampaniaDonacionSelectByCodigo", New Object() {Codigo})
        ' The cast follows the same rule as the other DataSet queries: a wrong type throws, and an
        ' empty reply yields Nothing.
        Return CType(results(0), System.Data.DataSet)
    End Function

    ''' <summary>
    ''' Delegates to the full overload with Nothing as state.
    ''' </summary>
    Public Overloads Sub GetCampaniaDonacionSelectByCodigoAsync(ByVal Codigo As String)
        Me.GetCampaniaDonacionSelectByCodigoAsync(Codigo, Nothing)
    End Sub

    ''' <summary>
    ''' This async overload must send the same argument array as the blocking function, because both
    ''' resolve to the same SOAP operation by name.
    ''' </summary>
    Public Overloads Sub GetCampaniaDonacionSelectByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
        If (Me.GetCampaniaDonacionSelectByCodigoOperationCompleted Is Nothing) Then
            Me.GetCampaniaDonacionSelectByCodigoOperationCompleted = AddressOf Me.OnGetCampaniaDonacionSelectByCodigoOperationCompleted
        End If
        ' Codigo is captured into the array now, so changing the caller's variable after this line
        ' does not affect the request.
        Me.InvokeAsync("GetCampaniaDonacionSelectByCodigo", New Object() {Codigo}, Me.GetCampaniaDonacionSelectByCodigoOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises GetCampaniaDonacionSelectByCodigoCompleted with the reply, error, cancellation flag
    ''' and state of the finished call.
    ''' </summary>
    Private Sub OnGetCampaniaDonacionSelectByCodigoOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCampaniaDonacionSelectByCodigoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCampaniaDonacionSelectByCodigoCompleted(Me, New GetCampaniaDonacionSelectByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The DataSet argument is serialized with its schema and rows inside the request element, so
    ''' message size grows with the data the caller puts in it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateCampaniaDonacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function CreateUpdateCampaniaDonacion(ByVal DatosCampania As System.Data.DataSet) As String
        ' The whole DataSet is the only argument, and it fills the single slot of the parameter
        ' array.
        Dim results() As Object = Me.Invoke("CreateUpdateCampaniaDonacion", New Object() {DatosCampania})
        ' The returned String is passed through without interpretation. It is Nothing if the
        ' service sends no value.
        Return CType(results(0), String)
    End Function

    Public Overloads Sub CreateUpdateCampaniaDonacionAsync(ByVal DatosCampania As System.Data.DataSet)
        Me.CreateUpdateCampaniaDonacionAsync(DatosCampania, Nothing)
    End Sub

    ''' <summary>
    ''' Same caching and dispatch pattern as the query operations, but the reply carries the
    ''' service's String result.
    ''' </summary>
    Public Overloads Sub CreateUpdateCampaniaDonacionAsync(ByVal DatosCampania As System.Data.DataSet, ByVal userState As Object)
        If (Me.CreateUpdateCampaniaDonacionOperationCompleted Is Nothing) Then
            Me.CreateUpdateCampaniaDonacionOperationCompleted = AddressOf Me.OnCreateUpdateCampaniaDonacionOperationCompleted
        End If
        ' If two updates are started with Nothing as state, their completion events may arrive in
        ' either order, so handlers cannot rely on start order.
        Me.InvokeAsync("CreateUpdateCampaniaDonacion", New Object() {DatosCampania}, Me.CreateUpdateCampaniaDonacionOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises CreateUpdateCampaniaDonacionCompleted. Because this handler is the target of the
    ''' cached delegate, it must stay a method of this class.
    ''' </summary>
    Private Sub OnCreateUpdateCampaniaDonacionOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateUpdateCampaniaDonacionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateUpdateCampaniaDonacionCompleted(Me, New CreateUpdateCampaniaDonacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

#End Region

#Region "Section SaldoDisponible"
    ''' <summary>
    ''' This takes Codigo like the campaign lookup, but the SOAP action string routes it to a
    ''' different server operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBuscarSaldoDisponible", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetBuscarSaldoDisponible(ByVal Codigo As String) As System.Data.DataSet
        ' One argument in one slot, matching the single declared parameter.
        Dim results() As Object = Me.Invoke("GetBuscarSaldoDisponible", New Object() {Codigo})
        ' A missing or mistyped reply behaves as in the other DataSet queries.
        Return CType(results(0), System.Data.DataSet)
    End Function

    Public Overloads Sub GetBuscarSaldoDisponibleAsync(ByVal Codigo As String)
        Me.GetBuscarSaldoDisponibleAsync(Codigo, Nothing)
    End Sub

    ''' <summary>
    ''' The first async call creates the cached delegate, and later calls reuse it.
    ''' </summary>
    Public Overloads Sub GetBuscarSaldoDisponibleAsync(ByVal Codigo As String, ByVal userState As Object)
        If (Me.GetBuscarSaldoDisponibleOperationCompleted Is Nothing) Then
            Me.GetBuscarSaldoDisponibleOperationCompleted = AddressOf Me.OnGetBuscarSaldoDisponibleOperationCompleted
        End If
        ' The completion callback is scheduled on the captured synchronization context, not on the
        ' network thread.
        Me.InvokeAsync("GetBuscarSaldoDisponible", New Object() {Codigo}, Me.GetBuscarSaldoDisponibleOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises GetBuscarSaldoDisponibleCompleted for the finished balance query.
    ''' </summary>
    Private Sub OnGetBuscarSaldoDisponibleOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetBuscarSaldoDisponibleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetBuscarSaldoDisponibleCompleted(Me, New GetBuscarSaldoDisponibleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Resta, Suma and the plain CreateUpdateSaldoDisponible share identical ten-parameter lists
    ''' and differ only in action and method name. The proxy does no arithmetic, so any difference
    ''' in effect lies on the service side.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateSaldoDisponibleResta", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function CreateUpdateSaldoDisponibleResta(ByVal CodigoTipoCaja As String, ByVal TipoCaja As String, ByVal CodigoMoneda As String,
                ByVal TipoMoneda As String, ByVal MontoApertura As Decimal, ByVal SaldoDisponible As Decimal,
                ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal EnviadoASAP As Boolean) As String
        ' The ten values go in declaration order. Adding or reordering a parameter means updating
        ' this array, the async array and both async overloads together.
        Dim results() As Object = Me.Invoke("CreateUpdateSaldoDisponibleResta", New Object() {CodigoTipoCaja, TipoCaja, CodigoMoneda,
                    TipoMoneda, MontoApertura, SaldoDisponible, FechaCreacion, FechaModificacion, Usuario, EnviadoASAP})
        ' The String outcome comes straight from element 0 of the reply.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Forwards all ten values plus Nothing as state to the eleven-parameter overload.
    ''' </summary>
    Public Overloads Sub CreateUpdateSaldoDisponibleRestaAsync(ByVal CodigoTipoCaja As String, ByVal TipoCaja As String,
                ByVal CodigoMoneda As String, ByVal TipoMoneda As String, ByVal MontoApertura As Decimal,
                ByVal SaldoDisponible As Decimal, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal EnviadoASAP As Boolean)
        Me.CreateUpdateSaldoDisponibleRestaAsync(CodigoTipoCaja, TipoCaja, CodigoMoneda, TipoMoneda, MontoApertura,
                SaldoDisponible, FechaCreacion, FechaModificacion, Usuario, EnviadoASAP, Nothing)
    End Sub

    ''' <summary>
    ''' The argument list here must stay in the same order as the blocking function's parameters,
    ''' because the serializer uses that function's metadata.
    ''' </summary>
    Public Overloads Sub CreateUpdateSaldoDisponibleRestaAsync(ByVal CodigoTipoCaja As String, ByVal TipoCaja As String,
                        ByVal CodigoMoneda As String, ByVal TipoMoneda As String, ByVal MontoApertura As Decimal,
                        ByVal SaldoDisponible As Decimal, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal EnviadoASAP As Boolean, ByVal userState As Object)
        ' The delegate is cached per instance, as for the other operations.
        If (Me.CreateUpdateSaldoDisponibleRestaOperationCompleted Is Nothing) Then
            Me.CreateUpdateSaldoDisponibleRestaOperationCompleted = AddressOf Me.OnCreateUpdateSaldoDisponibleRestaOperationCompleted
        End If
        ' The ten values are copied into a new array at call time, and the completion callback and
        ' state follow as separate arguments.
        Me.InvokeAsync("CreateUpdateSaldoDisponibleResta", New Object() {CodigoTipoCaja, TipoCaja, CodigoMoneda, TipoMoneda, MontoApertura,
                    SaldoDisponible, FechaCreacion, FechaModificacion, Usuario, EnviadoASAP}, Me.CreateUpdateSaldoDisponibleRestaOperationCompleted, userState)
    End Sub
    ''' <summary>
    ''' Raises CreateUpdateSaldoDisponibleRestaCompleted once the server answers.
    ''' </summary>
    Private Sub OnCreateUpdateSaldoDisponibleRestaOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateUpdateSaldoDisponibleRestaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateUpdateSaldoDisponibleRestaCompleted(Me, New CreateUpdateSaldoDisponibleRestaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The payload is identical to Resta, so the client cannot detect a call to the wrong one of
    ''' the two operations. Only the action string tells them apart.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateSaldoDisponibleSuma", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function CreateUpdateSaldoDisponibleSuma(ByVal CodigoTipoCaja As String, ByVal TipoCaja As String, ByVal CodigoMoneda As String,
                ByVal TipoMoneda As String, ByVal MontoApertura As Decimal, ByVal SaldoDisponible As Decimal,
                ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal EnviadoASAP As Boolean) As String
        ' For example, MontoApertura 500 and SaldoDisponible 120 reach the server as exactly 500
        ' and 120. The proxy does not combine or check them.
        Dim results() As Object = Me.Invoke("CreateUpdateSaldoDisponibleSuma", New Object() {CodigoTipoCaja, TipoCaja, CodigoMoneda,
                    TipoMoneda, MontoApertura, SaldoDisponible, FechaCreacion, FechaModificacion, Usuario, EnviadoASAP})
        ' Returns the service's String as given.
        Return CType(results(0), String)
    End Function

    Public Overloads Sub CreateUpdateSaldoDisponibleSumaAsync(ByVal CodigoTipoCaja As String, ByVal TipoCaja As String,
                ByVal CodigoMoneda As String, ByVal TipoMoneda As String, ByVal MontoApertura As Decimal,
                ByVal SaldoDisponible As Decimal, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal EnviadoASAP As Boolean)
        ' Forwards with Nothing as state.
        Me.CreateUpdateSaldoDisponibleSumaAsync(CodigoTipoCaja, TipoCaja, CodigoMoneda, TipoMoneda, MontoApertura,
                SaldoDisponible, FechaCreacion, FechaModificacion, Usuario, EnviadoASAP, Nothing)
    End Sub

    ''' <summary>
    ''' Eleven parameters: the ten payload values followed by the user state token.
    ''' </summary>
    Public Overloads Sub CreateUpdateSaldoDisponibleSumaAsync(ByVal CodigoTipoCaja As String, ByVal TipoCaja As String,
                        ByVal CodigoMoneda As String, ByVal TipoMoneda As String, ByVal MontoApertura As Decimal,
                        ByVal SaldoDisponible As Decimal, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal EnviadoASAP As Boolean, ByVal userState As Object)
        ' The cached delegate for this operation is separate from the ones for Resta and the plain
        ' update, so their events never cross.
        If (Me.CreateUpdateSaldoDisponibleSumaOperationCompleted Is Nothing) Then
            Me.CreateUpdateSaldoDisponibleSumaOperationCompleted = AddressOf Me.OnCreateUpdateSaldoDisponibleSumaOperationCompleted
        End If
        ' This argument order must match the blocking Suma function parameter for parameter.
        Me.InvokeAsync("CreateUpdateSaldoDisponibleSuma", New Object() {CodigoTipoCaja, TipoCaja, CodigoMoneda, TipoMoneda, MontoApertura,
                    SaldoDisponible, FechaCreacion, FechaModificacion, Usuario, EnviadoASAP}, Me.CreateUpdateSaldoDisponibleSumaOperationCompleted, userState)
    End Sub
    ''' <summary>
    ''' Raises CreateUpdateSaldoDisponibleSumaCompleted.
    ''' </summary>
    Private Sub OnCreateUpdateSaldoDisponibleSumaOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateUpdateSaldoDisponibleSumaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateUpdateSaldoDisponibleSumaCompleted(Me, New CreateUpdateSaldoDisponibleSumaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' This has the same ten-field payload as the two operations above but a separate action, so
    ''' the service treats it as a distinct operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateSaldoDisponible", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function CreateUpdateSaldoDisponible(ByVal CodigoTipoCaja As String, ByVal TipoCaja As String, ByVal CodigoMoneda As String,
                ByVal TipoMoneda As String, ByVal MontoApertura As Decimal, ByVal SaldoDisponible As Decimal,
                ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal EnviadoASAP As Boolean) As String
        ' Argument order follows the declaration: box code and type, currency code and type, the
        ' two amounts, the two dates, the user, then the flag.
        Dim results() As Object = Me.Invoke("CreateUpdateSaldoDisponible", New Object() {CodigoTipoCaja, TipoCaja, CodigoMoneda,
                    TipoMoneda, MontoApertura, SaldoDisponible, FechaCreacion, FechaModificacion, Usuario, EnviadoASAP})
        ' Passes on the String result from element 0.
        Return CType(results(0), String)
    End Function

    Public Overloads Sub CreateUpdateSaldoDisponibleAsync(ByVal CodigoTipoCaja As String, ByVal TipoCaja As String,
                ByVal CodigoMoneda As String, ByVal TipoMoneda As String, ByVal MontoApertura As Decimal,
                ByVal SaldoDisponible As Decimal, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal EnviadoASAP As Boolean)
        ' Short form that uses Nothing as state.
        Me.CreateUpdateSaldoDisponibleAsync(CodigoTipoCaja, TipoCaja, CodigoMoneda, TipoMoneda, MontoApertura,
                SaldoDisponible, FechaCreacion, FechaModificacion, Usuario, EnviadoASAP, Nothing)
    End Sub

    Public Overloads Sub CreateUpdateSaldoDisponibleAsync(ByVal CodigoTipoCaja As String, ByVal TipoCaja As String,
                        ByVal CodigoMoneda As String, ByVal TipoMoneda As String, ByVal MontoApertura As Decimal,
                        ByVal SaldoDisponible As Decimal, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal Usuario As String, ByVal EnviadoASAP As Boolean, ByVal userState As Object)
        ' One delegate per proxy instance, created lazily on first use.
        If (Me.CreateUpdateSaldoDisponibleOperationCompleted Is Nothing) Then
            Me.CreateUpdateSaldoDisponibleOperationCompleted = AddressOf Me.OnCreateUpdateSaldoDisponibleOperationCompleted
        End If
        ' The request goes out on a background thread, and control returns to the caller
        ' immediately.
        Me.InvokeAsync("CreateUpdateSaldoDisponible", New Object() {CodigoTipoCaja, TipoCaja, CodigoMoneda, TipoMoneda, MontoApertura,
                    SaldoDisponible, FechaCreacion, FechaModificacion, Usuario, EnviadoASAP}, Me.CreateUpdateSaldoDisponibleOperationCompleted, userState)
    End Sub
    ''' <summary>
    ''' Raises CreateUpdateSaldoDisponibleCompletedEvent subscribers' event with the unpacked
    ''' completion data.
    ''' </summary>
    Private Sub OnCreateUpdateSaldoDisponibleOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateUpdateSaldoDisponibleCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateUpdateSaldoDisponibleCompleted(Me, New CreateUpdateSaldoDisponibleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

#End Region

#Region "Section Auditoria"
    ''' <summary>
    ''' Fifteen parameters cover the user, the document, the box, the currency, three amounts and
    ''' three rates, followed by Accion. Each one becomes a same-named child element in the wrapped
    ''' request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdate_AuditoriaBoveda", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function CreateUpdate_AuditoriaBoveda(ByVal CodUsuario As String, ByVal NomUsuario As String, ByVal NumDoc As String, ByVal TipoDoc As String, ByVal CodigoTipoCaja As String, ByVal TipoCaja As String, ByVal CodigoMoneda As String, ByVal TipoMoneda As String, ByVal Monto As Decimal, ByVal SaldoAnterior As Decimal, ByVal Saldo As Decimal, ByVal TasaUSD As Decimal, ByVal TasaEUR As Decimal, ByVal TasaCOP As Decimal, ByVal Accion As String) As String
        ' The proxy checks no relation between the values. For example, with SaldoAnterior 100 and
        ' Monto 30, Saldo is sent as whatever the caller supplies, whether 130, 70 or anything
        ' else.
        Dim results() As Object = Me.Invoke("CreateUpdate_AuditoriaBoveda", New Object() {CodUsuario, NomUsuario, NumDoc, TipoDoc, CodigoTipoCaja, TipoCaja, CodigoMoneda, TipoMoneda, Monto, SaldoAnterior, Saldo, TasaUSD, TasaEUR, TasaCOP, Accion})
        ' The service's String outcome is returned unchanged.
        Return CType(results(0), String)
    End Function

    Public Overloads Sub CreateUpdate_AuditoriaBovedaAsync(ByVal CodUsuario As String, ByVal NomUsuario As String, ByVal NumDoc As String, ByVal TipoDoc As String, ByVal CodigoTipoCaja As String, ByVal TipoCaja As String, ByVal CodigoMoneda As String, ByVal TipoMoneda As String, ByVal Monto As Decimal, ByVal SaldoAnterior As Decimal, ByVal Saldo As Decimal, ByVal TasaUSD As Decimal, ByVal TasaEUR As Decimal, ByVal TasaCOP As Decimal, ByVal Accion As String)
        ' Passes all fifteen values on and adds Nothing as state.
        Me.CreateUpdate_AuditoriaBovedaAsync(CodUsuario, NomUsuario, NumDoc, TipoDoc, CodigoTipoCaja, TipoCaja, CodigoMoneda, TipoMoneda, Monto, SaldoAnterior, Saldo, TasaUSD, TasaEUR, TasaCOP, Accion, Nothing)
    End Sub

    ''' <summary>
    ''' The full overload takes sixteen parameters, the fifteen audit values plus userState.
    ''' </summary>
    Public Overloads Sub CreateUpdate_AuditoriaBovedaAsync(ByVal CodUsuario As String, ByVal NomUsuario As String, ByVal NumDoc As String, ByVal TipoDoc As String, ByVal CodigoTipoCaja As String, ByVal TipoCaja As String, ByVal CodigoMoneda As String, ByVal TipoMoneda As String, ByVal Monto As Decimal, ByVal SaldoAnterior As Decimal, ByVal Saldo As Decimal, ByVal TasaUSD As Decimal, ByVal TasaEUR As Decimal, ByVal TasaCOP As Decimal, ByVal Accion As String, ByVal userState As Object)
        ' The audit operation gets its own cached delegate, created on first async use.
        If (Me.CreateUpdate_AuditoriaBovedaOperationCompleted Is Nothing) Then
            Me.CreateUpdate_AuditoriaBovedaOperationCompleted = AddressOf Me.OnCreateUpdate_AuditoriaBovedaOperationCompleted
        End If
        ' This array must list the same fifteen values in the same order as the blocking function.
        ' A swapped pair of equal types, such as TasaUSD and TasaEUR, would compile but send the
        ' wrong figures.
        Me.InvokeAsync("CreateUpdate_AuditoriaBoveda", New Object() {CodUsuario, NomUsuario, NumDoc, TipoDoc, CodigoTipoCaja, TipoCaja, CodigoMoneda, TipoMoneda, Monto, SaldoAnterior, Saldo, TasaUSD, TasaEUR, TasaCOP, Accion}, Me.CreateUpdate_AuditoriaBovedaOperationCompleted, userState)
    End Sub
    ''' <summary>
    ''' Raises CreateUpdate_AuditoriaBovedaCompleted once the audit call finishes.
    ''' </summary>
    Private Sub OnCreateUpdate_AuditoriaBovedaOperationCompleted(ByVal arg As Object)
        If (Not (Me.CreateUpdate_AuditoriaBovedaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CreateUpdate_AuditoriaBovedaCompleted(Me, New CreateUpdate_AuditoriaBovedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
#End Region

#Region "Section Caja Operativa"

    '' Select All
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCajaOperativaAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetCajaOperativaAll() As System.Data.DataSet
        ' An empty array matches this function's lack of parameters.
        Dim results() As Object = Me.Invoke("GetCajaOperativaAll", New Object(-1) {})
        ' Callers should expect Nothing when the service returns no DataSet.
        Return CType(results(0), System.Data.DataSet)
    End Function

    Public Overloads Sub GetCajaOperativaAllAsync()
        ' Short async form with Nothing as state.
        Me.GetCajaOperativaAllAsync(Nothing)
    End Sub

    Public Overloads Sub GetCajaOperativaAllAsync(ByVal userState As Object)
        ' Lazy delegate creation keeps one handler instance for all async calls of this listing.
        If (Me.GetCajaOperativaAllOperationCompleted Is Nothing) Then
            Me.GetCajaOperativaAllOperationCompleted = AddressOf Me.OnGetCajaOperativaAllOperationCompleted
        End If
        ' The result is delivered through GetCajaOperativaAllCompleted, not returned.
        Me.InvokeAsync("GetCajaOperativaAll", New Object(-1) {}, Me.GetCajaOperativaAllOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises GetCajaOperativaAllCompleted with the decoded reply or the error.
    ''' </summary>
    Private Sub OnGetCajaOperativaAllOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCajaOperativaAllCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCajaOperativaAllCompleted(Me, New GetCajaOperativaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' This is a parameterless DataSet query with its own action string, separate from
    ''' GetCajaOperativaAll.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAperturaCajaOperativaEgresoAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetAperturaCajaOperativaEgresoAll() As System.Data.DataSet
        ' Zero-length argument array, as for the other parameterless queries.
        Dim results() As Object = Me.Invoke("GetAperturaCajaOperativaEgresoAll", New Object(-1) {})
        ' The same cast rules apply as for the other DataSet replies.
        Return CType(results(0), System.Data.DataSet)
    End Function

    Public Overloads Sub GetAperturaCajaOperativaEgresoAllAsync()
        Me.GetAperturaCajaOperativaEgresoAllAsync(Nothing)
    End Sub

    ''' <summary>
    ''' A non-null userState must be unique among this proxy's pending calls.
    ''' </summary>
    Public Overloads Sub GetAperturaCajaOperativaEgresoAllAsync(ByVal userState As Object)
        If (Me.GetAperturaCajaOperativaEgresoAllOperationCompleted Is Nothing) Then
            Me.GetAperturaCajaOperativaEgresoAllOperationCompleted = AddressOf Me.OnGetAperturaCajaOperativaEgresoAllOperationCompleted
        End If
        ' The shared cached delegate receives the completion for every pending call of this
        ' operation.
        Me.InvokeAsync("GetAperturaCajaOperativaEgresoAll", New Object(-1) {}, Me.GetAperturaCajaOperativaEgresoAllOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises GetAperturaCajaOperativaEgresoAllCompleted.
    ''' </summary>
    Private Sub OnGetAperturaCajaOperativaEgresoAllOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetAperturaCajaOperativaEgresoAllCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetAperturaCajaOperativaEgresoAllCompleted(Me, New GetAperturaCajaOperativaEgresoAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '' Select by ID 
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCajaOperativaSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetCajaOperativaSelect(ByVal Caja As String) As System.Data.DataSet
        ' Caja fills the only slot, and its parameter name becomes the request element name.
        Dim results() As Object = Me.Invoke("GetCajaOperativaSelect", New Object() {Caja})
        ' The cast to DataSet throws on a wrong reply type.
        Return CType(results(0), System.Data.DataSet)
    End Function

    Public Overloads Sub GetCajaOperativaSelectAsync(ByVal Caja As String)
        ' Forwards Caja with Nothing as state.
        Me.GetCajaOperativaSelectAsync(Caja, Nothing)
    End Sub

    Public Overloads Sub GetCajaOperativaSelectAsync(ByVal Caja As String, ByVal userState As Object)
        If (Me.GetCajaOperativaSelectOperationCompleted Is Nothing) Then
            Me.GetCajaOperativaSelectOperationCompleted = AddressOf Me.OnGetCajaOperativaSelectOperationCompleted
        End If
        ' The handler runs later on the captured context, so UI controls can be updated from it
        ' directly.
        Me.InvokeAsync("GetCajaOperativaSelect", New Object() {Caja}, Me.GetCajaOperativaSelectOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Raises GetCajaOperativaSelectCompleted for the single-box query.
    ''' </summary>
    Private Sub OnGetCajaOperativaSelectOperationCompleted(ByVal arg As Object)
        If (Not (Me.GetCajaOperativaSelectCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent GetCajaOperativaSelectCompleted(Me, New GetCajaOperativaSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    '' Select Principal y abiertas
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCajaOperativaSelectPrincipalyAbiertas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>
    Public Function GetCajaOperativaSelectPrincipalyAbiertas() As System.Data.DataSet
        ' This is a parameterless call, so the request wrapper has no child elements.
        Dim results() As Object = Me.Invoke("GetCajaOperativaSelectPrincipalyAbiertas", New Object(-1) {})
        ' Element 0 holds the DataSet, or Nothing if the service sent none.
        Return CType(results(0), System.Data.DataSet)
    End Function

    Public Overloads Sub GetCajaOperativaSelectPrincipalyAbiertasAsync()
        ' Delegates to the stateful overload with Nothing.
        Me.GetCajaOperativaSelectPrincipalyAbiertasAsync(Nothing)
    End Sub

    Public Overloads Sub GetCajaOperativaSelectPrincipalyAbiertasAsync(ByVal userState As Object)
        ' The completion delegate is created only if no earlier call on this instance has set it.
        If (Me.GetCajaOperativaSelectPrincipalyAbiertasOperationCompleted Is Nothing) Then
            Me.GetCajaOperativaSelectPrincipalyAbiertasOperationCompleted = AddressOf Me.OnGetCajaOperativaSelectPrincipalyAbiertasOperationCompleted
        End If
        ' This call returns before the server answers, and the reply is handled by the cached
        ' callback.
        Me.InvokeAsync("GetCajaOperativaSelectPrincipalyAbiertas", New Object(-1) {}, Me.GetCajaOperativaSelectPrincipalyAbiertasOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' This is the last handler of this kind. Like the others, it runs only for calls started
    ''' through InvokeAsync.
    ''' </summary>
    Private Sub OnGetCajaOperativaSelectPrincipalyAbiertasOperationCompleted(ByVal arg As Object)
        ' The test skips all work when no handler is subscribed to
        ' GetCajaOperativaSelectPrincipalyAbiertasCompleted.
        If (Not (Me.GetCajaOperativaSelectPrincipalyAbiertasCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The reply, error, cancellation flag and user state are forwarded unchanged in the
            ' new event arguments.
            RaiseEvent GetCajaOperativaSelectPrincipalyAbiertasCompleted(Me, New GetCajaOperativaSelectPrincipalyAbiertasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

#End Region

End Class
End Namespace
