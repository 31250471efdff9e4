' Exposes a remote SOAP service's operations as methods of a SoapHttpClientProtocol subclass,
' exchanging DataSets, strings, Booleans, integers and decimals with it. Each operation follows
' the same shape. A blocking function packs its arguments into an Object array in parameter order,
' calls Invoke with the operation's name and casts element 0 of the reply. A pair of Async
' overloads sets a per-operation callback field on first use and calls InvokeAsync. A private
' completion method wraps the framework's InvokeCompletedEventArgs in an operation-specific args
' object and raises the matching Completed event. The shared state is those callback fields and
' the event subscriptions on the instance.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs when an asynchronous CreateUpdateExistencia call finishes, whether it succeeded,
        ''' failed or was cancelled. It passes the results, error, cancellation flag and caller
        ''' state on unchanged.
        ''' </summary>
        Private Sub OnCreateUpdateExistenciaOperationCompleted(ByVal arg As Object)
            ' Tests the event's implicit backing field so the typed args object is built only when
            ' at least one handler is attached. With no subscriber, the outcome of the call,
            ' including any error, is dropped.
            If (Not (Me.CreateUpdateExistenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateExistenciaCompleted(Me, New CreateUpdateExistenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciasSucursales", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciasSucursales(ByVal CodArticulo As String) As System.Data.DataSet
            ' Invoke looks up this method's SOAP metadata by the string, so the string must equal
            ' the function's own name. The array order must match the declared parameters. Because
            ' the binding is wrapped and literal, each parameter name becomes a request element
            ' name, so renaming CodArticulo changes what the service receives. A SOAP fault or
            ' transport failure is thrown from this call.
            Dim results() As Object = Me.Invoke("GetExistenciasSucursales", New Object() {CodArticulo})
            ' In a wrapped response the return value sits at index 0 of the results array,
            ' followed by any out parameters; this operation has none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetExistenciasSucursalesAsync(ByVal CodArticulo As String)
            ' Forwards with Nothing as the state object. The other overload lets a caller attach a
            ' value that comes back in the Completed event args, so it can tell concurrent calls
            ' apart.
            Me.GetExistenciasSucursalesAsync(CodArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetExistenciasSucursalesAsync(ByVal CodArticulo As String, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call and reused
            ' afterwards, so every later GetExistenciasSucursales call completes through the same
            ' method.
            If (Me.GetExistenciasSucursalesOperationCompleted Is Nothing) Then
                Me.GetExistenciasSucursalesOperationCompleted = AddressOf Me.OnGetExistenciasSucursalesOperationCompleted
            End If
            ' InvokeAsync returns at once. The completion is posted back through the
            ' synchronization context current at this point, which in a Windows Forms app is the
            ' UI thread. Failures are not thrown here but arrive in the event args' Error.
            Me.InvokeAsync("GetExistenciasSucursales", New Object() {CodArticulo}, Me.GetExistenciasSucursalesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExistenciasSucursalesOperationCompleted(ByVal arg As Object)
            ' invokeArgs.Results holds the same array a synchronous Invoke would have returned,
            ' and it is handed whole to the typed args object.
            If (Not (Me.GetExistenciasSucursalesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetExistenciasSucursalesCompleted(Me, New GetExistenciasSucursalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUnidadesDisponiblesPorSucursal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUnidadesDisponiblesPorSucursal(ByVal Rango As String) As System.Data.DataSet
            ' Rango is sent as an ordinary string, so any format it must follow is enforced only
            ' on the service side, not here.
            Dim results() As Object = Me.Invoke("GetUnidadesDisponiblesPorSucursal", New Object() {Rango})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUnidadesDisponiblesPorSucursalAsync(ByVal Rango As String)
            ' Same forwarding pattern: the state is Nothing, so handlers of
            ' GetUnidadesDisponiblesPorSucursalCompleted receive Nothing as UserState for calls
            ' started this way.
            Me.GetUnidadesDisponiblesPorSucursalAsync(Rango, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUnidadesDisponiblesPorSucursalAsync(ByVal Rango As String, ByVal userState As Object)
            ' Assigns the callback only once, so repeated asynchronous calls do not allocate a new
            ' delegate each time.
            If (Me.GetUnidadesDisponiblesPorSucursalOperationCompleted Is Nothing) Then
                Me.GetUnidadesDisponiblesPorSucursalOperationCompleted = AddressOf Me.OnGetUnidadesDisponiblesPorSucursalOperationCompleted
            End If
            ' The argument array must list Rango exactly as the synchronous call does; the same
            ' SOAP metadata, found by the operation name, serializes both paths.
            Me.InvokeAsync("GetUnidadesDisponiblesPorSucursal", New Object() {Rango}, Me.GetUnidadesDisponiblesPorSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUnidadesDisponiblesPorSucursalOperationCompleted(ByVal arg As Object)
            ' When this test fails because nobody subscribed, a failed call leaves no trace, since
            ' the Error in invokeArgs is never surfaced.
            If (Not (Me.GetUnidadesDisponiblesPorSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUnidadesDisponiblesPorSucursalCompleted(Me, New GetUnidadesDisponiblesPorSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMaestroArticuloByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMaestroArticuloByCodigo(ByVal CodArticulo As String, ByVal CodListaPrecio As String) As System.Data.DataSet
            ' Both codes travel in declared order, article first and price list second. Swapping
            ' them in the array would send each value under the other's element name without any
            ' compile-time error.
            Dim results() As Object = Me.Invoke("GetMaestroArticuloByCodigo", New Object() {CodArticulo, CodListaPrecio})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMaestroArticuloByCodigoAsync(ByVal CodArticulo As String, ByVal CodListaPrecio As String)
            ' Passes Nothing for userState, the last position of the three-argument overload.
            Me.GetMaestroArticuloByCodigoAsync(CodArticulo, CodListaPrecio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMaestroArticuloByCodigoAsync(ByVal CodArticulo As String, ByVal CodListaPrecio As String, ByVal userState As Object)
            If (Me.GetMaestroArticuloByCodigoOperationCompleted Is Nothing) Then
                Me.GetMaestroArticuloByCodigoOperationCompleted = AddressOf Me.OnGetMaestroArticuloByCodigoOperationCompleted
            End If
            ' Uses the same two-element array as the blocking call. If one path changes, the other
            ' must change with it or the two will send different requests.
            Me.InvokeAsync("GetMaestroArticuloByCodigo", New Object() {CodArticulo, CodListaPrecio}, Me.GetMaestroArticuloByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMaestroArticuloByCodigoOperationCompleted(ByVal arg As Object)
            ' The arg parameter is typed Object because it is delivered through a
            ' SendOrPostCallback; the CType below expects the InvokeCompletedEventArgs that
            ' InvokeAsync supplies.
            If (Not (Me.GetMaestroArticuloByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the thread of the captured synchronization context, so a handler may
                ' update UI controls when the call was started from the UI thread.
                RaiseEvent GetMaestroArticuloByCodigoCompleted(Me, New GetMaestroArticuloByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteArticulos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteArticulos(ByVal CodArticulo As String) As String
            ' Sends only the article code; whatever the deletion does happens entirely on the
            ' service.
            Dim results() As Object = Me.Invoke("DeleteArticulos", New Object() {CodArticulo})
            ' The reply is cast to String. Any meaning of its text, such as a status or message,
            ' is defined by the service rather than checked here.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteArticulosAsync(ByVal CodArticulo As String)
            Me.DeleteArticulosAsync(CodArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteArticulosAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.DeleteArticulosOperationCompleted Is Nothing) Then
                Me.DeleteArticulosOperationCompleted = AddressOf Me.OnDeleteArticulosOperationCompleted
            End If
            ' A failed deletion through this path does not throw. Callers must inspect Error in
            ' DeleteArticulosCompleted before trusting the returned string.
            Me.InvokeAsync("DeleteArticulos", New Object() {CodArticulo}, Me.DeleteArticulosOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteArticulosOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteArticulosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteArticulosCompleted(Me, New DeleteArticulosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/VerificaExistenciaCero", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificaExistenciaCero(ByVal CodArticulo As String) As Boolean
            ' Called with a single code. If the service replies with a fault, it propagates as an
            ' exception from this call, not as False.
            Dim results() As Object = Me.Invoke("VerificaExistenciaCero", New Object() {CodArticulo})
            ' CType converts the deserialized element to Boolean. If element 0 were Nothing, VB's
            ' CType would yield False rather than throw.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerificaExistenciaCeroAsync(ByVal CodArticulo As String)
            ' Single-argument form; the state defaults to Nothing.
            Me.VerificaExistenciaCeroAsync(CodArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VerificaExistenciaCeroAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.VerificaExistenciaCeroOperationCompleted Is Nothing) Then
                Me.VerificaExistenciaCeroOperationCompleted = AddressOf Me.OnVerificaExistenciaCeroOperationCompleted
            End If
            ' The callback field is shared only by this operation; each operation has its own
            ' field, so completions are never routed to another operation's event.
            Me.InvokeAsync("VerificaExistenciaCero", New Object() {CodArticulo}, Me.VerificaExistenciaCeroOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificaExistenciaCeroOperationCompleted(ByVal arg As Object)
            ' The test and the raise read the backing field separately, so handlers added or
            ' removed between them decide whether the event actually reaches anyone.
            If (Not (Me.VerificaExistenciaCeroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerificaExistenciaCeroCompleted(Me, New VerificaExistenciaCeroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerifacaAnyTransactionArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerifacaAnyTransactionArticulo(ByVal CodArticulo As String) As Integer
            ' The operation name string must keep its exact spelling, because Invoke uses it to
            ' find this method's metadata and the SOAP action attribute declares the same name.
            Dim results() As Object = Me.Invoke("GetVerifacaAnyTransactionArticulo", New Object() {CodArticulo})
            ' Narrowed to Integer by CType. A Nothing element would become 0, which is
            ' indistinguishable from a genuine zero count.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerifacaAnyTransactionArticuloAsync(ByVal CodArticulo As String)
            Me.GetVerifacaAnyTransactionArticuloAsync(CodArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerifacaAnyTransactionArticuloAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.GetVerifacaAnyTransactionArticuloOperationCompleted Is Nothing) Then
                Me.GetVerifacaAnyTransactionArticuloOperationCompleted = AddressOf Me.OnGetVerifacaAnyTransactionArticuloOperationCompleted
            End If
            ' The same single-element array as the blocking call, posted asynchronously.
            Me.InvokeAsync("GetVerifacaAnyTransactionArticulo", New Object() {CodArticulo}, Me.GetVerifacaAnyTransactionArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerifacaAnyTransactionArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerifacaAnyTransactionArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object wraps the raw Results array. Reading its result after an
                ' error or cancellation is not meaningful, so handlers should check Error and
                ' Cancelled first.
                RaiseEvent GetVerifacaAnyTransactionArticuloCompleted(Me, New GetVerifacaAnyTransactionArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateArticulosKLKPOS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateArticulosKLKPOS(ByVal DatosArticulo As System.Data.DataSet, ByVal DsCodBarras As System.Data.DataSet) As String
            ' Both DataSets are serialized into the request through DataSet's own XML
            ' serialization, which carries schema along with the rows. Large sets therefore make
            ' large messages, and the order is article data first, barcodes second.
            Dim results() As Object = Me.Invoke("CreateUpdateArticulosKLKPOS", New Object() {DatosArticulo, DsCodBarras})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateArticulosKLKPOSAsync(ByVal DatosArticulo As System.Data.DataSet, ByVal DsCodBarras As System.Data.DataSet)
            ' Forwards both DataSets unchanged with a Nothing state.
            Me.CreateUpdateArticulosKLKPOSAsync(DatosArticulo, DsCodBarras, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateArticulosKLKPOSAsync(ByVal DatosArticulo As System.Data.DataSet, ByVal DsCodBarras As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateUpdateArticulosKLKPOSOperationCompleted Is Nothing) Then
                Me.CreateUpdateArticulosKLKPOSOperationCompleted = AddressOf Me.OnCreateUpdateArticulosKLKPOSOperationCompleted
            End If
            ' The DataSets are referenced from the argument array until serialization runs.
            ' Changing them right after this call returns may affect what is sent, so callers
            ' should leave them untouched until completion.
            Me.InvokeAsync("CreateUpdateArticulosKLKPOS", New Object() {DatosArticulo, DsCodBarras}, Me.CreateUpdateArticulosKLKPOSOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateArticulosKLKPOSOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateArticulosKLKPOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateArticulosKLKPOSCompleted(Me, New CreateUpdateArticulosKLKPOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloAllBusqueda", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloAllBusqueda() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, because an upper bound of −1 gives no
            ' elements, and this operation takes no parameters. Passing Nothing instead of an
            ' empty array would not describe a parameterless call.
            Dim results() As Object = Me.Invoke("GetArticuloAllBusqueda", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticuloAllBusquedaAsync()
            ' With no operation parameters, userState is the only thing this overload fills in.
            Me.GetArticuloAllBusquedaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticuloAllBusquedaAsync(ByVal userState As Object)
            If (Me.GetArticuloAllBusquedaOperationCompleted Is Nothing) Then
                Me.GetArticuloAllBusquedaOperationCompleted = AddressOf Me.OnGetArticuloAllBusquedaOperationCompleted
            End If
            ' The same empty argument array as the blocking form; only the callback and state
            ' differ.
            Me.InvokeAsync("GetArticuloAllBusqueda", New Object(-1) {}, Me.GetArticuloAllBusquedaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloAllBusquedaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticuloAllBusquedaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloAllBusquedaCompleted(Me, New GetArticuloAllBusquedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosSapSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosSapSelectAll() As System.Data.DataSet
            ' Another parameterless operation returning a DataSet. The whole reply is deserialized
            ' in memory before this returns, so its size governs both latency and memory use.
            Dim results() As Object = Me.Invoke("GetArticulosSapSelectAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticulosSapSelectAllAsync()
            Me.GetArticulosSapSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosSapSelectAllAsync(ByVal userState As Object)
            If (Me.GetArticulosSapSelectAllOperationCompleted Is Nothing) Then
                Me.GetArticulosSapSelectAllOperationCompleted = AddressOf Me.OnGetArticulosSapSelectAllOperationCompleted
            End If
            ' Completion flows through OnGetArticulosSapSelectAllOperationCompleted, which raises
            ' GetArticulosSapSelectAllCompleted only if someone is subscribed.
            Me.InvokeAsync("GetArticulosSapSelectAll", New Object(-1) {}, Me.GetArticulosSapSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosSapSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosSapSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticulosSapSelectAllCompleted(Me, New GetArticulosSapSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCostoArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCostoArticulo(ByVal CodArticulo As String, ByVal CostoUSD As Decimal, ByVal CostoBs As Decimal) As String
            ' CostoUSD and CostoBs are boxed Decimals serialized as XML decimals, so no
            ' floating-point rounding is added on the client. The order is code, then the USD
            ' cost, then the Bs cost.
            Dim results() As Object = Me.Invoke("UpdateCostoArticulo", New Object() {CodArticulo, CostoUSD, CostoBs})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateCostoArticuloAsync(ByVal CodArticulo As String, ByVal CostoUSD As Decimal, ByVal CostoBs As Decimal)
            Me.UpdateCostoArticuloAsync(CodArticulo, CostoUSD, CostoBs, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateCostoArticuloAsync(ByVal CodArticulo As String, ByVal CostoUSD As Decimal, ByVal CostoBs As Decimal, ByVal userState As Object)
            If (Me.UpdateCostoArticuloOperationCompleted Is Nothing) Then
                Me.UpdateCostoArticuloOperationCompleted = AddressOf Me.OnUpdateCostoArticuloOperationCompleted
            End If
            ' The three values are captured into the array now. Later changes to the caller's
            ' variables do not alter the request, because Decimals are value types.
            Me.InvokeAsync("UpdateCostoArticulo", New Object() {CodArticulo, CostoUSD, CostoBs}, Me.UpdateCostoArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCostoArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCostoArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the service's string reply through
                ' UpdateCostoArticuloCompletedEventArgs, or an Error if the update call failed.
                RaiseEvent UpdateCostoArticuloCompleted(Me, New UpdateCostoArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablaAdicionalSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablaAdicionalSelectAll(ByVal NumeroTabla As Integer) As System.Data.DataSet
            ' NumeroTabla is sent as an Integer; which numbers are valid is decided by the
            ' service.
            Dim results() As Object = Me.Invoke("GetTablaAdicionalSelectAll", New Object() {NumeroTabla})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTablaAdicionalSelectAllAsync(ByVal NumeroTabla As Integer)
            ' Forwards the table number with a Nothing state.
            Me.GetTablaAdicionalSelectAllAsync(NumeroTabla, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTablaAdicionalSelectAllAsync(ByVal NumeroTabla As Integer, ByVal userState As Object)
            If (Me.GetTablaAdicionalSelectAllOperationCompleted Is Nothing) Then
                Me.GetTablaAdicionalSelectAllOperationCompleted = AddressOf Me.OnGetTablaAdicionalSelectAllOperationCompleted
            End If
            ' The integer is boxed into the array; the serializer writes it using the declared
            ' parameter type.
            Me.InvokeAsync("GetTablaAdicionalSelectAll", New Object() {NumeroTabla}, Me.GetTablaAdicionalSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTablaAdicionalSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTablaAdicionalSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablaAdicionalSelectAllCompleted(Me, New GetTablaAdicionalSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablaAdicionalSelectByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablaAdicionalSelectByCodigo(ByVal NumeroTabla As Integer, ByVal Codigo As String) As System.Data.DataSet
            ' Table number first and code second; the service receives each under its parameter's
            ' name.
            Dim results() As Object = Me.Invoke("GetTablaAdicionalSelectByCodigo", New Object() {NumeroTabla, Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTablaAdicionalSelectByCodigoAsync(ByVal NumeroTabla As Integer, ByVal Codigo As String)
            Me.GetTablaAdicionalSelectByCodigoAsync(NumeroTabla, Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTablaAdicionalSelectByCodigoAsync(ByVal NumeroTabla As Integer, ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetTablaAdicionalSelectByCodigoOperationCompleted Is Nothing) Then
                Me.GetTablaAdicionalSelectByCodigoOperationCompleted = AddressOf Me.OnGetTablaAdicionalSelectByCodigoOperationCompleted
            End If
            ' Same argument order as the blocking call, posted asynchronously.
            Me.InvokeAsync("GetTablaAdicionalSelectByCodigo", New Object() {NumeroTabla, Codigo}, Me.GetTablaAdicionalSelectByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTablaAdicionalSelectByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTablaAdicionalSelectByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablaAdicionalSelectByCodigoCompleted(Me, New GetTablaAdicionalSelectByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertOrUpdateTablaAdicional", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOrUpdateTablaAdicional(ByVal NumeroTabla As Integer, ByVal Codigo As String, ByVal Nombre As String, ByVal Usuario As String) As String
            ' Four values are sent in declared order: table number, code, name and user. Whether
            ' an insert or an update happens is decided on the service, because the client sends
            ' the same request either way.
            Dim results() As Object = Me.Invoke("InsertOrUpdateTablaAdicional", New Object() {NumeroTabla, Codigo, Nombre, Usuario})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertOrUpdateTablaAdicionalAsync(ByVal NumeroTabla As Integer, ByVal Codigo As String, ByVal Nombre As String, ByVal Usuario As String)
            ' Forwards all four values, filling userState with Nothing.
            Me.InsertOrUpdateTablaAdicionalAsync(NumeroTabla, Codigo, Nombre, Usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertOrUpdateTablaAdicionalAsync(ByVal NumeroTabla As Integer, ByVal Codigo As String, ByVal Nombre As String, ByVal Usuario As String, ByVal userState As Object)
            If (Me.InsertOrUpdateTablaAdicionalOperationCompleted Is Nothing) Then
                Me.InsertOrUpdateTablaAdicionalOperationCompleted = AddressOf Me.OnInsertOrUpdateTablaAdicionalOperationCompleted
            End If
            ' The array must keep the same four-element order as the synchronous version, or the
            ' asynchronous path will send the values under the wrong element names.
            Me.InvokeAsync("InsertOrUpdateTablaAdicional", New Object() {NumeroTabla, Codigo, Nombre, Usuario}, Me.InsertOrUpdateTablaAdicionalOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertOrUpdateTablaAdicionalOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertOrUpdateTablaAdicionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertOrUpdateTablaAdicionalCompleted(Me, New InsertOrUpdateTablaAdicionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteTablaAdicionalByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteTablaAdicionalByCodigo(ByVal NumeroTabla As Integer, ByVal Codigo As String) As String
            ' Identifies the row by table number and code together; a code is only meaningful
            ' alongside its table number.
            Dim results() As Object = Me.Invoke("DeleteTablaAdicionalByCodigo", New Object() {NumeroTabla, Codigo})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteTablaAdicionalByCodigoAsync(ByVal NumeroTabla As Integer, ByVal Codigo As String)
            Me.DeleteTablaAdicionalByCodigoAsync(NumeroTabla, Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteTablaAdicionalByCodigoAsync(ByVal NumeroTabla As Integer, ByVal Codigo As String, ByVal userState As Object)
            If (Me.DeleteTablaAdicionalByCodigoOperationCompleted Is Nothing) Then
                Me.DeleteTablaAdicionalByCodigoOperationCompleted = AddressOf Me.OnDeleteTablaAdicionalByCodigoOperationCompleted
            End If
            ' The async delete reports its result or failure only through
            ' DeleteTablaAdicionalByCodigoCompleted.
            Me.InvokeAsync("DeleteTablaAdicionalByCodigo", New Object() {NumeroTabla, Codigo}, Me.DeleteTablaAdicionalByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteTablaAdicionalByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteTablaAdicionalByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteTablaAdicionalByCodigoCompleted(Me, New DeleteTablaAdicionalByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/VerificarCodigoCampoAdicionalEnUso", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificarCodigoCampoAdicionalEnUso(ByVal numeroCampo As Integer, ByVal codigo As String) As Boolean
            ' Its parameter names are lowercase, unlike the other operations here. Under wrapped
            ' literal binding they become the request element names, and XML names are
            ' case-sensitive, so the casing must stay as declared.
            Dim results() As Object = Me.Invoke("VerificarCodigoCampoAdicionalEnUso", New Object() {numeroCampo, codigo})
            ' The reply is cast to Boolean; as with the other Boolean operation, a Nothing element
            ' would read as False.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerificarCodigoCampoAdicionalEnUsoAsync(ByVal numeroCampo As Integer, ByVal codigo As String)
            ' Forwards to the overload that also takes a state object, passing Nothing.
            Me.VerificarCodigoCampoAdicionalEnUsoAsync(numeroCampo, codigo, Nothing)
        End Sub
    End Class
    
End Namespace
