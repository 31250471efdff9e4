' Calls a remote SOAP back-office service for merchant account upkeep, date-range sales and item
' reports, a point-of-sale lookup and the server's clock, through the Invoke and InvokeAsync
' plumbing of SoapHttpClientProtocol. Every remote operation follows one pattern: a blocking
' function that packs its arguments into an object array and casts the first result, an async
' overload that only adds a Nothing user state, a full async overload that lazily creates a
' completion callback and queues the call, and a private handler that turns the base class's
' InvokeCompletedEventArgs into a typed Completed event. The callback delegates and the events are
' per-instance state shared by every call of the same operation on one proxy. An async result
' reaches the caller only if a handler is attached to the matching Completed event when the call
' finishes.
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
        ''' Completion callback for the async lookup call; InvokeAsync hands it an
        ''' InvokeCompletedEventArgs boxed as Object, and it re-raises that outcome as the typed
        ''' GetBuscarCtaMerchantCompleted event.
        ''' </summary>
        Private Sub OnGetBuscarCtaMerchantOperationCompleted(ByVal arg As Object)
            ' GetBuscarCtaMerchantCompletedEvent is the hidden field Visual Basic keeps for the
            ' event's handler list, so Nothing here means no one subscribed and the finished
            ' call's result, error or cancel flag is silently dropped.
            If (Not (Me.GetBuscarCtaMerchantCompletedEvent) Is Nothing) Then
                ' The cast cannot fail in normal use because the only caller of this handler is
                ' the base class, which always passes InvokeCompletedEventArgs to the callback
                ' given to InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged, so a
                ' server fault or transport failure reaches handlers as Error rather than as a
                ' thrown exception.
                RaiseEvent GetBuscarCtaMerchantCompleted(Me, New GetBuscarCtaMerchantCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteCtaMerchant", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteCtaMerchant(ByVal Codigo As String) As String
            ' Invoke sends the request and blocks until the reply is read; the string must equal
            ' this method's own name because the base class uses it to find the SOAP attribute
            ' above, so renaming one without the other breaks the call. A SOAP fault is thrown
            ' here as an exception.
            Dim results() As Object = Me.Invoke("DeleteCtaMerchant", New Object() {Codigo})
            ' The service's single return value is element 0 of the results array; with Option
            ' Strict Off the CType conversion is late-bound, and an absent reply value comes back
            ' as Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteCtaMerchantAsync(ByVal Codigo As String)
            ' Convenience overload: passes Nothing as the user state, so callers that start
            ' several deletes at once cannot tell the completions apart by state.
            Me.DeleteCtaMerchantAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteCtaMerchantAsync(ByVal Codigo As String, ByVal userState As Object)
            ' The callback delegate is created once per proxy instance on the first async call and
            ' reused afterwards, so every pending delete on this proxy completes through the same
            ' handler.
            If (Me.DeleteCtaMerchantOperationCompleted Is Nothing) Then
                Me.DeleteCtaMerchantOperationCompleted = AddressOf Me.OnDeleteCtaMerchantOperationCompleted
            End If
            ' Returns at once; the base class tracks the pending call by userState, which is why a
            ' non-Nothing state should be unique among calls still outstanding if they are to be
            ' matched or cancelled with CancelAsync.
            Me.InvokeAsync("DeleteCtaMerchant", New Object() {Codigo}, Me.DeleteCtaMerchantOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an async delete finishes and raises DeleteCtaMerchantCompleted only if
        ''' something is subscribed; the event args wrap the raw results array, whose element 0 is
        ''' the service's string reply.
        ''' </summary>
        Private Sub OnDeleteCtaMerchantOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteCtaMerchantCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user state given to DeleteCtaMerchantAsync comes back here untouched,
                ' letting a handler pair this completion with the code that started it.
                RaiseEvent DeleteCtaMerchantCompleted(Me, New DeleteCtaMerchantCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCuentaMerchantSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCuentaMerchantSelectAll() As System.Data.DataSet
            ' New Object(-1) {} has upper bound -1, that is zero elements, so the request carries
            ' no parameters; passing Nothing instead of an empty array would not describe an empty
            ' parameter list.
            Dim results() As Object = Me.Invoke("GetCuentaMerchantSelectAll", New Object(-1) {})
            ' The reply is deserialized into a DataSet; which tables and columns it holds is
            ' decided by the service, not here, and a missing value yields Nothing, which callers
            ' should check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCuentaMerchantSelectAllAsync()
            ' Forwards with Nothing as the user state; behaves the same as the two-argument form
            ' apart from the state handlers receive.
            Me.GetCuentaMerchantSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCuentaMerchantSelectAllAsync(ByVal userState As Object)
            ' Same lazy setup as the other operations: the delegate is bound on first use and then
            ' shared by every later call of this operation on this proxy.
            If (Me.GetCuentaMerchantSelectAllOperationCompleted Is Nothing) Then
                Me.GetCuentaMerchantSelectAllOperationCompleted = AddressOf Me.OnGetCuentaMerchantSelectAllOperationCompleted
            End If
            ' The empty parameter array here must match the empty list used by the blocking form,
            ' since both describe the same remote operation with no inputs.
            Me.InvokeAsync("GetCuentaMerchantSelectAll", New Object(-1) {}, Me.GetCuentaMerchantSelectAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetCuentaMerchantSelectAllCompleted only when a handler is attached; otherwise
        ''' the DataSet that arrived is discarded.
        ''' </summary>
        Private Sub OnGetCuentaMerchantSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCuentaMerchantSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCuentaMerchantSelectAllCompleted(Me, New GetCuentaMerchantSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateCuentaMerchant", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateCuentaMerchant(ByVal Codigo As String, ByVal Nombre As String, ByVal CodAfiliacion As String, ByVal CodBancoAfiliado As String, ByVal CodCtaContable As String, ByVal Moneda As String, ByVal CodigoBancoProfit As String, ByVal CodigoTarjetaProfit As String, ByVal CodigoCajaProfit As String, ByVal CodigoBancoFPagoProfit As String, ByVal FormaPagoProfit As String, ByVal TipoFPagoMerchant As String, ByVal TipoTarjeta As String, ByVal PorcRetISLR As Decimal, ByVal PorcDebBanc As Decimal) As String
            ' Fifteen values go out in exactly the order of this method's parameters, thirteen
            ' strings then the two Decimal values, because the base class matches array positions
            ' to parameters and serializes each one under its parameter name; swapping two
            ' same-typed entries would send each value under the wrong element with no error.
            Dim results() As Object = Me.Invoke("CreateUpdateCuentaMerchant", New Object() {Codigo, Nombre, CodAfiliacion, CodBancoAfiliado, CodCtaContable, Moneda, CodigoBancoProfit, CodigoTarjetaProfit, CodigoCajaProfit, CodigoBancoFPagoProfit, FormaPagoProfit, TipoFPagoMerchant, TipoTarjeta, PorcRetISLR, PorcDebBanc})
            ' The service replies with a single string, taken from element 0; its meaning is set
            ' by the service and is not checked here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateCuentaMerchantAsync(ByVal Codigo As String, ByVal Nombre As String, ByVal CodAfiliacion As String, ByVal CodBancoAfiliado As String, ByVal CodCtaContable As String, ByVal Moneda As String, ByVal CodigoBancoProfit As String, ByVal CodigoTarjetaProfit As String, ByVal CodigoCajaProfit As String, ByVal CodigoBancoFPagoProfit As String, ByVal FormaPagoProfit As String, ByVal TipoFPagoMerchant As String, ByVal TipoTarjeta As String, ByVal PorcRetISLR As Decimal, ByVal PorcDebBanc As Decimal)
            ' Passes all fifteen arguments through unchanged and adds Nothing as the user state;
            ' any parameter added to the full overload must be added here in the same position.
            Me.CreateUpdateCuentaMerchantAsync(Codigo, Nombre, CodAfiliacion, CodBancoAfiliado, CodCtaContable, Moneda, CodigoBancoProfit, CodigoTarjetaProfit, CodigoCajaProfit, CodigoBancoFPagoProfit, FormaPagoProfit, TipoFPagoMerchant, TipoTarjeta, PorcRetISLR, PorcDebBanc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateCuentaMerchantAsync(ByVal Codigo As String, ByVal Nombre As String, ByVal CodAfiliacion As String, ByVal CodBancoAfiliado As String, ByVal CodCtaContable As String, ByVal Moneda As String, ByVal CodigoBancoProfit As String, ByVal CodigoTarjetaProfit As String, ByVal CodigoCajaProfit As String, ByVal CodigoBancoFPagoProfit As String, ByVal FormaPagoProfit As String, ByVal TipoFPagoMerchant As String, ByVal TipoTarjeta As String, ByVal PorcRetISLR As Decimal, ByVal PorcDebBanc As Decimal, ByVal userState As Object)
            ' Lazily binds the completion callback, so the handler method exists as a delegate
            ' only after the first async create or update on this proxy.
            If (Me.CreateUpdateCuentaMerchantOperationCompleted Is Nothing) Then
                Me.CreateUpdateCuentaMerchantOperationCompleted = AddressOf Me.OnCreateUpdateCuentaMerchantOperationCompleted
            End If
            ' The array must list the same fifteen values in the same order as the blocking call;
            ' keeping the two arrays aligned is what makes the async and blocking forms send
            ' identical requests.
            Me.InvokeAsync("CreateUpdateCuentaMerchant", New Object() {Codigo, Nombre, CodAfiliacion, CodBancoAfiliado, CodCtaContable, Moneda, CodigoBancoProfit, CodigoTarjetaProfit, CodigoCajaProfit, CodigoBancoFPagoProfit, FormaPagoProfit, TipoFPagoMerchant, TipoTarjeta, PorcRetISLR, PorcDebBanc}, Me.CreateUpdateCuentaMerchantOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CreateUpdateCuentaMerchantCompleted with the string reply wrapped in the results,
        ''' or with Error set if the call failed or Cancelled set after CancelAsync.
        ''' </summary>
        Private Sub OnCreateUpdateCuentaMerchantOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateCuentaMerchantCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateCuentaMerchantCompleted(Me, New CreateUpdateCuentaMerchantCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBancosMerchantSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBancosMerchantSelectAll() As System.Data.DataSet
            ' Zero-element parameter array again: New Object(-1) {} sends the wrapped request
            ' element with no children.
            Dim results() As Object = Me.Invoke("GetBancosMerchantSelectAll", New Object(-1) {})
            ' Element 0 holds the DataSet the service built; this method adds no filtering or
            ' reshaping.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBancosMerchantSelectAllAsync()
            ' Nothing as user state; completions from this overload all share one state value and
            ' can only be told apart by order.
            Me.GetBancosMerchantSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBancosMerchantSelectAllAsync(ByVal userState As Object)
            ' First async call creates the delegate; later calls find it set and skip straight to
            ' queueing the request.
            If (Me.GetBancosMerchantSelectAllOperationCompleted Is Nothing) Then
                Me.GetBancosMerchantSelectAllOperationCompleted = AddressOf Me.OnGetBancosMerchantSelectAllOperationCompleted
            End If
            ' Queues the request and returns before any network reply; the result arrives only
            ' through GetBancosMerchantSelectAllCompleted.
            Me.InvokeAsync("GetBancosMerchantSelectAll", New Object(-1) {}, Me.GetBancosMerchantSelectAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Checks for subscribers before building event args, so with no handler attached no args
        ''' object is created at all.
        ''' </summary>
        Private Sub OnGetBancosMerchantSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBancosMerchantSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBancosMerchantSelectAllCompleted(Me, New GetBancosMerchantSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVentasGlobales", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVentasGlobales(ByVal FechaInicio As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Both dates are sent as given, with no check here that FechaInicio is not after
            ' FechaFinal and no trimming of the time part; the service decides how the range is
            ' read.
            Dim results() As Object = Me.Invoke("GetVentasGlobales", New Object() {FechaInicio, FechaFinal})
            ' Returns the report as a DataSet from element 0; an empty range still gives whatever
            ' the service sends, which may be a DataSet with empty tables or Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVentasGlobalesAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date)
            ' Forwards the two dates unchanged with Nothing as user state.
            Me.GetVentasGlobalesAsync(FechaInicio, FechaFinal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVentasGlobalesAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            ' Shares one lazily created delegate across every async sales request on this proxy.
            If (Me.GetVentasGlobalesOperationCompleted Is Nothing) Then
                Me.GetVentasGlobalesOperationCompleted = AddressOf Me.OnGetVentasGlobalesOperationCompleted
            End If
            ' Element order, start then end, must match the parameter order of the blocking form,
            ' since positions map to parameters.
            Me.InvokeAsync("GetVentasGlobales", New Object() {FechaInicio, FechaFinal}, Me.GetVentasGlobalesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVentasGlobalesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVentasGlobalesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the results array, where element 0 is the DataSet, plus any
                ' error; reading the result when Error is set is not meaningful.
                RaiseEvent GetVentasGlobalesCompleted(Me, New GetVentasGlobalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVentasGlobalesFormaPago", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVentasGlobalesFormaPago(ByVal FechaInicio As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Same two-date request shape as the other report calls; only the operation name
            ' string differs, and it must match this method's name.
            Dim results() As Object = Me.Invoke("GetVentasGlobalesFormaPago", New Object() {FechaInicio, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVentasGlobalesFormaPagoAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date)
            ' Nothing as user state; two overlapping calls started this way cannot be matched to
            ' their completions by state.
            Me.GetVentasGlobalesFormaPagoAsync(FechaInicio, FechaFinal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVentasGlobalesFormaPagoAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            If (Me.GetVentasGlobalesFormaPagoOperationCompleted Is Nothing) Then
                Me.GetVentasGlobalesFormaPagoOperationCompleted = AddressOf Me.OnGetVentasGlobalesFormaPagoOperationCompleted
            End If
            ' Queues the request; the callback bound above later raises
            ' GetVentasGlobalesFormaPagoCompleted.
            Me.InvokeAsync("GetVentasGlobalesFormaPago", New Object() {FechaInicio, FechaFinal}, Me.GetVentasGlobalesFormaPagoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVentasGlobalesFormaPagoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVentasGlobalesFormaPagoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No subscriber means the finished report is thrown away, so attach the handler
                ' before starting the call.
                RaiseEvent GetVentasGlobalesFormaPagoCompleted(Me, New GetVentasGlobalesFormaPagoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVentasGlobalesBS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVentasGlobalesBS(ByVal FechaInicio As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Blocks the calling thread for the whole round trip; on a UI thread the async
            ' overloads avoid freezing the interface.
            Dim results() As Object = Me.Invoke("GetVentasGlobalesBS", New Object() {FechaInicio, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVentasGlobalesBSAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date)
            ' Forwards with Nothing as user state.
            Me.GetVentasGlobalesBSAsync(FechaInicio, FechaFinal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVentasGlobalesBSAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            If (Me.GetVentasGlobalesBSOperationCompleted Is Nothing) Then
                Me.GetVentasGlobalesBSOperationCompleted = AddressOf Me.OnGetVentasGlobalesBSOperationCompleted
            End If
            ' The callback runs through the base class's async operation, which posts it to the
            ' synchronization context current when the call began, so on a UI thread the Completed
            ' handler runs on that thread.
            Me.InvokeAsync("GetVentasGlobalesBS", New Object() {FechaInicio, FechaFinal}, Me.GetVentasGlobalesBSOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVentasGlobalesBSOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVentasGlobalesBSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four completion values are forwarded unchanged into the typed event args.
                RaiseEvent GetVentasGlobalesBSCompleted(Me, New GetVentasGlobalesBSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVentasGlobalesUSD", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVentasGlobalesUSD(ByVal FechaInicio As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Another date-range report; the dates go out serialized as XML date-times, so any
            ' local time part is sent along with the day.
            Dim results() As Object = Me.Invoke("GetVentasGlobalesUSD", New Object() {FechaInicio, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVentasGlobalesUSDAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date)
            ' Forwards with Nothing as user state.
            Me.GetVentasGlobalesUSDAsync(FechaInicio, FechaFinal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVentasGlobalesUSDAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            If (Me.GetVentasGlobalesUSDOperationCompleted Is Nothing) Then
                Me.GetVentasGlobalesUSDOperationCompleted = AddressOf Me.OnGetVentasGlobalesUSDOperationCompleted
            End If
            ' Start and end date stay in this order, as in the blocking form.
            Me.InvokeAsync("GetVentasGlobalesUSD", New Object() {FechaInicio, FechaFinal}, Me.GetVentasGlobalesUSDOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVentasGlobalesUSDOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVentasGlobalesUSDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only with a subscriber; with none attached the reply is dropped without
                ' notice.
                RaiseEvent GetVentasGlobalesUSDCompleted(Me, New GetVentasGlobalesUSDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosVendidosGlobales", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosVendidosGlobales(ByVal FechaInicio As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Same request shape as the sales reports: two dates in, one DataSet back from element
            ' 0.
            Dim results() As Object = Me.Invoke("GetArticulosVendidosGlobales", New Object() {FechaInicio, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticulosVendidosGlobalesAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date)
            ' Forwards with Nothing as user state.
            Me.GetArticulosVendidosGlobalesAsync(FechaInicio, FechaFinal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosVendidosGlobalesAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            If (Me.GetArticulosVendidosGlobalesOperationCompleted Is Nothing) Then
                Me.GetArticulosVendidosGlobalesOperationCompleted = AddressOf Me.OnGetArticulosVendidosGlobalesOperationCompleted
            End If
            ' Uses the per-operation delegate created just above, so completions of this call
            ' never reach another operation's event.
            Me.InvokeAsync("GetArticulosVendidosGlobales", New Object() {FechaInicio, FechaFinal}, Me.GetArticulosVendidosGlobalesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosVendidosGlobalesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosVendidosGlobalesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Error and Cancelled through so handlers can tell a failed or cancelled
                ' request from an empty result.
                RaiseEvent GetArticulosVendidosGlobalesCompleted(Me, New GetArticulosVendidosGlobalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosVendidosCategoria", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosVendidosCategoria(ByVal FechaInicio As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Blocking form; a SOAP fault from the service surfaces here as an exception rather
            ' than an empty DataSet.
            Dim results() As Object = Me.Invoke("GetArticulosVendidosCategoria", New Object() {FechaInicio, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticulosVendidosCategoriaAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date)
            ' Forwards with Nothing as user state.
            Me.GetArticulosVendidosCategoriaAsync(FechaInicio, FechaFinal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosVendidosCategoriaAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            If (Me.GetArticulosVendidosCategoriaOperationCompleted Is Nothing) Then
                Me.GetArticulosVendidosCategoriaOperationCompleted = AddressOf Me.OnGetArticulosVendidosCategoriaOperationCompleted
            End If
            ' Queues the request and returns immediately.
            Me.InvokeAsync("GetArticulosVendidosCategoria", New Object() {FechaInicio, FechaFinal}, Me.GetArticulosVendidosCategoriaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosVendidosCategoriaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosVendidosCategoriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed event carries the results array whose element 0 is the category report
                ' DataSet.
                RaiseEvent GetArticulosVendidosCategoriaCompleted(Me, New GetArticulosVendidosCategoriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCantidadesVendidasCategoria", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCantidadesVendidasCategoria(ByVal FechaInicio As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Two dates in, a DataSet out from element 0, the same contract as the other category
            ' report.
            Dim results() As Object = Me.Invoke("GetCantidadesVendidasCategoria", New Object() {FechaInicio, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCantidadesVendidasCategoriaAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date)
            ' Forwards with Nothing as user state.
            Me.GetCantidadesVendidasCategoriaAsync(FechaInicio, FechaFinal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCantidadesVendidasCategoriaAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            If (Me.GetCantidadesVendidasCategoriaOperationCompleted Is Nothing) Then
                Me.GetCantidadesVendidasCategoriaOperationCompleted = AddressOf Me.OnGetCantidadesVendidasCategoriaOperationCompleted
            End If
            ' Delegate reuse means subscribing or unsubscribing from
            ' GetCantidadesVendidasCategoriaCompleted is the only way to change who sees the
            ' result.
            Me.InvokeAsync("GetCantidadesVendidasCategoria", New Object() {FechaInicio, FechaFinal}, Me.GetCantidadesVendidasCategoriaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCantidadesVendidasCategoriaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCantidadesVendidasCategoriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the outcome only when at least one handler is attached.
                RaiseEvent GetCantidadesVendidasCategoriaCompleted(Me, New GetCantidadesVendidasCategoriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloMasVendido", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloMasVendido(ByVal FechaInicio As Date, ByVal FechaFinal As Date) As System.Data.DataSet
            ' Same two-date request pattern; how the service picks a single item from the range is
            ' decided server-side.
            Dim results() As Object = Me.Invoke("GetArticuloMasVendido", New Object() {FechaInicio, FechaFinal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticuloMasVendidoAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date)
            ' Forwards with Nothing as user state.
            Me.GetArticuloMasVendidoAsync(FechaInicio, FechaFinal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticuloMasVendidoAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal userState As Object)
            If (Me.GetArticuloMasVendidoOperationCompleted Is Nothing) Then
                Me.GetArticuloMasVendidoOperationCompleted = AddressOf Me.OnGetArticuloMasVendidoOperationCompleted
            End If
            ' Queues the request; completion is delivered through
            ' OnGetArticuloMasVendidoOperationCompleted.
            Me.InvokeAsync("GetArticuloMasVendido", New Object() {FechaInicio, FechaFinal}, Me.GetArticuloMasVendidoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloMasVendidoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticuloMasVendidoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the unchanged results, error, cancel flag and user state.
                RaiseEvent GetArticuloMasVendidoCompleted(Me, New GetArticuloMasVendidoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetInfoAppPOS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoAppPOS(ByVal Caso As String) As System.Data.DataSet
            ' Caso is the only input and is sent as a string with no validation here; which values
            ' the service accepts and what each returns is defined by the service.
            Dim results() As Object = Me.Invoke("GetInfoAppPOS", New Object() {Caso})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetInfoAppPOSAsync(ByVal Caso As String)
            ' Forwards Caso with Nothing as user state.
            Me.GetInfoAppPOSAsync(Caso, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetInfoAppPOSAsync(ByVal Caso As String, ByVal userState As Object)
            If (Me.GetInfoAppPOSOperationCompleted Is Nothing) Then
                Me.GetInfoAppPOSOperationCompleted = AddressOf Me.OnGetInfoAppPOSOperationCompleted
            End If
            ' The single-element array must carry Caso in the same position as the blocking form.
            Me.InvokeAsync("GetInfoAppPOS", New Object() {Caso}, Me.GetInfoAppPOSOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoAppPOSOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetInfoAppPOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the DataSet in element 0 of the results, or Error if the lookup
                ' failed.
                RaiseEvent GetInfoAppPOSCompleted(Me, New GetInfoAppPOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFechaServidor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFechaServidor() As Date
            ' Empty parameter array, as New Object(-1) {} has zero elements; the reply carries the
            ' service's current date and time.
            Dim results() As Object = Me.Invoke("GetFechaServidor", New Object(-1) {})
            ' Date is a value type, so with Option Strict Off a missing reply value converts to
            ' the default Date rather than Nothing; callers cannot tell that from a real value
            ' here.
            Return CType(results(0),Date)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFechaServidorAsync()
            ' Forwards with Nothing as user state.
            Me.GetFechaServidorAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFechaServidorAsync(ByVal userState As Object)
            If (Me.GetFechaServidorOperationCompleted Is Nothing) Then
                Me.GetFechaServidorOperationCompleted = AddressOf Me.OnGetFechaServidorOperationCompleted
            End If
            ' Queues the request; the reply arrives later through GetFechaServidorCompleted,
            ' possibly after some delay, so it is not the time at the moment of the call.
            Me.InvokeAsync("GetFechaServidor", New Object(-1) {}, Me.GetFechaServidorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFechaServidorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFechaServidorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Last completion handler; like the others it raises its event only when a handler
                ' is subscribed.
                RaiseEvent GetFechaServidorCompleted(Me, New GetFechaServidorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
