' Exposes remote SOAP operations on caja, apertura, egreso and boveda data as client methods, each
' in a blocking form and an event-based asynchronous form that send the same request. The blocking
' form passes the operation name and a positional argument array to the inherited Invoke, then
' casts element zero of the reply to a DataSet or String. The Async overloads bind a completion
' callback field for that operation on first use and pass the same name and arguments to
' InvokeAsync, so the caller returns at once. When the reply arrives, the matching
' On...OperationCompleted handler repackages the InvokeCompletedEventArgs into an
' operation-specific args object and raises that operation's Completed event, but only if a
' handler is attached. The callback fields and Completed events are per operation and are shared
' by every call made through one proxy instance.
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
        ''' The action URI is sent as the SOAPAction header. With Literal use and Wrapped style, the
        ''' request body is one element named after the operation in the request namespace, with one
        ''' child element per parameter, and the reply is unwrapped the same way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCajaOperativaLineCompactaHija", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCajaOperativaLineCompactaHija(ByVal NApertura As String) As System.Data.DataSet
            ' Invoke looks up this method's SOAP metadata by the name string, so the string must
            ' stay equal to the method name. The array is matched to the parameters by position. A
            ' SOAP fault or transport failure is thrown here as an exception, not returned.
            Dim results() As Object = Me.Invoke("GetCajaOperativaLineCompactaHija", New Object() {NApertura})
            ' Element zero of the reply array is the operation's return value. If the reply
            ' carries no value, CType yields Nothing rather than throwing, so callers should test
            ' for Nothing before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState leaves UserState empty in the Completed event, so a handler
        ''' cannot tell this call apart from other pending calls of the same operation.
        ''' </summary>
        Public Overloads Sub GetCajaOperativaLineCompactaHijaAsync(ByVal NApertura As String)
            Me.GetCajaOperativaLineCompactaHijaAsync(NApertura, Nothing)
        End Sub
        
        Public Overloads Sub GetCajaOperativaLineCompactaHijaAsync(ByVal NApertura As String, ByVal userState As Object)
            ' The callback delegate is bound on the first async call and reused afterwards, so
            ' each operation allocates it only once per proxy instance.
            If (Me.GetCajaOperativaLineCompactaHijaOperationCompleted Is Nothing) Then
                Me.GetCajaOperativaLineCompactaHijaOperationCompleted = AddressOf Me.OnGetCajaOperativaLineCompactaHijaOperationCompleted
            End If
            ' InvokeAsync returns immediately. The callback is posted back through the
            ' synchronization context captured at this call, so when the call starts on a UI
            ' thread, the handler also runs there.
            Me.InvokeAsync("GetCajaOperativaLineCompactaHija", New Object() {NApertura}, Me.GetCajaOperativaLineCompactaHijaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The parameter is typed Object to fit the callback delegate. InvokeAsync hands in its
        ''' InvokeCompletedEventArgs, which is cast below.
        ''' </summary>
        Private Sub OnGetCajaOperativaLineCompactaHijaOperationCompleted(ByVal arg As Object)
            ' This tests the hidden backing field of the Completed event. When nobody listens, the
            ' reply is dropped and no args object is built. RaiseEvent alone would also do
            ' nothing, so this test only saves that allocation.
            If (Not (Me.GetCajaOperativaLineCompactaHijaCompletedEvent) Is Nothing) Then
                ' The cast throws InvalidCastException if the argument is anything other than an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results holds the reply values in the same order as the synchronous Invoke
                ' array. Error carries any exception from the call, and Cancelled reports
                ' cancellation, so handlers must check both before using the result.
                RaiseEvent GetCajaOperativaLineCompactaHijaCompleted(Me, New GetCajaOperativaLineCompactaHijaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The binding is identical to the other operations; only the action URI and element name
        ''' differ, and both must match the service contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAperturaCajaOperativaEgresoSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAperturaCajaOperativaEgresoSelect(ByVal Codigo As String) As System.Data.DataSet
            ' The single Codigo string is the only child element of the request. Its value is not
            ' checked on the client, so a Nothing or empty code is sent as given.
            Dim results() As Object = Me.Invoke("GetAperturaCajaOperativaEgresoSelect", New Object() {Codigo})
            ' The whole reply is read as one DataSet. The number and shape of its tables are
            ' decided by the service, not by this proxy.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' This overload delegates with a Nothing userState, like every other state-free overload
        ''' in this class.
        ''' </summary>
        Public Overloads Sub GetAperturaCajaOperativaEgresoSelectAsync(ByVal Codigo As String)
            Me.GetAperturaCajaOperativaEgresoSelectAsync(Codigo, Nothing)
        End Sub
        
        Public Overloads Sub GetAperturaCajaOperativaEgresoSelectAsync(ByVal Codigo As String, ByVal userState As Object)
            ' The test sits in the two-argument overload so both overloads share one delegate.
            If (Me.GetAperturaCajaOperativaEgresoSelectOperationCompleted Is Nothing) Then
                Me.GetAperturaCajaOperativaEgresoSelectOperationCompleted = AddressOf Me.OnGetAperturaCajaOperativaEgresoSelectOperationCompleted
            End If
            Me.InvokeAsync("GetAperturaCajaOperativaEgresoSelect", New Object() {Codigo}, Me.GetAperturaCajaOperativaEgresoSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAperturaCajaOperativaEgresoSelectOperationCompleted(ByVal arg As Object)
            ' The check covers only the listener list. A failed call with no listener is therefore
            ' silently discarded.
            If (Not (Me.GetAperturaCajaOperativaEgresoSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is returned unchanged, letting the caller match this reply to the
                ' Codigo it sent.
                RaiseEvent GetAperturaCajaOperativaEgresoSelectCompleted(Me, New GetAperturaCajaOperativaEgresoSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes no parameters, so its request element is empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCajaOperativaSelectAll1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCajaOperativaSelectAll1() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, with upper bound -1, matching the empty
            ' parameter list.
            Dim results() As Object = Me.Invoke("GetCajaOperativaSelectAll1", New Object(-1) {})
            ' The DataSet comes straight from the deserialized reply, and any cast failure
            ' surfaces as an exception to the caller.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCajaOperativaSelectAll1Async()
            Me.GetCajaOperativaSelectAll1Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Only the name, an empty argument array and userState reach InvokeAsync.
        ''' </summary>
        Public Overloads Sub GetCajaOperativaSelectAll1Async(ByVal userState As Object)
            If (Me.GetCajaOperativaSelectAll1OperationCompleted Is Nothing) Then
                Me.GetCajaOperativaSelectAll1OperationCompleted = AddressOf Me.OnGetCajaOperativaSelectAll1OperationCompleted
            End If
            ' The empty array must stay in step with the one in the blocking call, because both
            ' describe the same parameter list.
            Me.InvokeAsync("GetCajaOperativaSelectAll1", New Object(-1) {}, Me.GetCajaOperativaSelectAll1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCajaOperativaSelectAll1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCajaOperativaSelectAll1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers of this event receive the DataSet through the event-args object, not
                ' through a return value.
                RaiseEvent GetCajaOperativaSelectAll1Completed(Me, New GetCajaOperativaSelectAll1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This binding carries the ten values below as child elements of one wrapped request
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateCajaOperativa", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateCajaOperativa(ByVal Id_CajaOperativa As String, ByVal Descripcion As String, ByVal Fecha_Creacion As Date, ByVal Fecha_Modificacion As Date, ByVal Usuario As String, ByVal CuentaContable As String, ByVal ContraPartida As String, ByVal NombreCuenta As String, ByVal NombreCuenta1 As String, ByVal Tipocaja As Boolean) As String
            ' Several parameters share a type, such as the two Date values and the string account
            ' fields. Swapping any two in this array would still compile and serialize, but would
            ' send each value under the other's element.
            Dim results() As Object = Me.Invoke("CreateUpdateCajaOperativa", New Object() {Id_CajaOperativa, Descripcion, Fecha_Creacion, Fecha_Modificacion, Usuario, CuentaContable, ContraPartida, NombreCuenta, NombreCuenta1, Tipocaja})
            ' The service's String reply is returned unchanged, and nothing here interprets it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Date is a value type, so a caller cannot pass Nothing for the date parameters. An unset
        ''' Date is sent as Date.MinValue.
        ''' </summary>
        Public Overloads Sub CreateUpdateCajaOperativaAsync(ByVal Id_CajaOperativa As String, ByVal Descripcion As String, ByVal Fecha_Creacion As Date, ByVal Fecha_Modificacion As Date, ByVal Usuario As String, ByVal CuentaContable As String, ByVal ContraPartida As String, ByVal NombreCuenta As String, ByVal NombreCuenta1 As String, ByVal Tipocaja As Boolean)
            ' This overload forwards all ten values in signature order, plus a Nothing userState.
            Me.CreateUpdateCajaOperativaAsync(Id_CajaOperativa, Descripcion, Fecha_Creacion, Fecha_Modificacion, Usuario, CuentaContable, ContraPartida, NombreCuenta, NombreCuenta1, Tipocaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' This is the stateful overload that the shorter one calls. Tipocaja is a Boolean and is
        ''' sent as an xs:boolean value.
        ''' </summary>
        Public Overloads Sub CreateUpdateCajaOperativaAsync(ByVal Id_CajaOperativa As String, ByVal Descripcion As String, ByVal Fecha_Creacion As Date, ByVal Fecha_Modificacion As Date, ByVal Usuario As String, ByVal CuentaContable As String, ByVal ContraPartida As String, ByVal NombreCuenta As String, ByVal NombreCuenta1 As String, ByVal Tipocaja As Boolean, ByVal userState As Object)
            ' Create and update share one operation, so one callback field serves both.
            If (Me.CreateUpdateCajaOperativaOperationCompleted Is Nothing) Then
                Me.CreateUpdateCajaOperativaOperationCompleted = AddressOf Me.OnCreateUpdateCajaOperativaOperationCompleted
            End If
            Me.InvokeAsync("CreateUpdateCajaOperativa", New Object() {Id_CajaOperativa, Descripcion, Fecha_Creacion, Fecha_Modificacion, Usuario, CuentaContable, ContraPartida, NombreCuenta, NombreCuenta1, Tipocaja}, Me.CreateUpdateCajaOperativaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateCajaOperativaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateCajaOperativaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String result reaches handlers through the event args, and Error is set
                ' instead when the call fails.
                RaiseEvent CreateUpdateCajaOperativaCompleted(Me, New CreateUpdateCajaOperativaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextAperturaCajaNumberEgresos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextAperturaCajaNumberEgresos() As String
            ' This request sends no arguments, so its reply depends only on server-side state at
            ' the time of the call.
            Dim results() As Object = Me.Invoke("GetNextAperturaCajaNumberEgresos", New Object(-1) {})
            ' The next number arrives as a String, so any numeric use requires the caller to parse
            ' it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNextAperturaCajaNumberEgresosAsync()
            Me.GetNextAperturaCajaNumberEgresosAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is the only way to correlate concurrent requests for this value, since the
        ''' request itself is empty.
        ''' </summary>
        Public Overloads Sub GetNextAperturaCajaNumberEgresosAsync(ByVal userState As Object)
            If (Me.GetNextAperturaCajaNumberEgresosOperationCompleted Is Nothing) Then
                Me.GetNextAperturaCajaNumberEgresosOperationCompleted = AddressOf Me.OnGetNextAperturaCajaNumberEgresosOperationCompleted
            End If
            Me.InvokeAsync("GetNextAperturaCajaNumberEgresos", New Object(-1) {}, Me.GetNextAperturaCajaNumberEgresosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextAperturaCajaNumberEgresosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextAperturaCajaNumberEgresosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the String value through the event args once the reply is posted
                ' back.
                RaiseEvent GetNextAperturaCajaNumberEgresosCompleted(Me, New GetNextAperturaCajaNumberEgresosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAperturaCajaOperativaSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAperturaCajaOperativaSelect(ByVal Codigo As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetAperturaCajaOperativaSelect", New Object() {Codigo})
            ' The cast is unchecked beyond CType, so a reply of another type throws here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAperturaCajaOperativaSelectAsync(ByVal Codigo As String)
            Me.GetAperturaCajaOperativaSelectAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload follows the same lazy binding as every other async method in the class.
        ''' </summary>
        Public Overloads Sub GetAperturaCajaOperativaSelectAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetAperturaCajaOperativaSelectOperationCompleted Is Nothing) Then
                Me.GetAperturaCajaOperativaSelectOperationCompleted = AddressOf Me.OnGetAperturaCajaOperativaSelectOperationCompleted
            End If
            Me.InvokeAsync("GetAperturaCajaOperativaSelect", New Object() {Codigo}, Me.GetAperturaCajaOperativaSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAperturaCajaOperativaSelectOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAperturaCajaOperativaSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args wrap the same Results array that the blocking call would have
                ' returned.
                RaiseEvent GetAperturaCajaOperativaSelectCompleted(Me, New GetAperturaCajaOperativaSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCajaSaldoAnterior", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCajaSaldoAnterior(ByVal Codigo As String, ByVal Monto As Decimal) As String
            ' Monto is a Decimal, so it is serialized with invariant culture as exact decimal
            ' text. A comma decimal separator in the client's locale therefore has no effect on
            ' the wire value.
            Dim results() As Object = Me.Invoke("UpdateCajaSaldoAnterior", New Object() {Codigo, Monto})
            ' The reply is a String, and this proxy does not interpret it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateCajaSaldoAnteriorAsync(ByVal Codigo As String, ByVal Monto As Decimal)
            Me.UpdateCajaSaldoAnteriorAsync(Codigo, Monto, Nothing)
        End Sub
        
        ''' <summary>
        ''' Codigo, Monto and userState are the three inputs here, and userState is returned
        ''' unchanged in the event.
        ''' </summary>
        Public Overloads Sub UpdateCajaSaldoAnteriorAsync(ByVal Codigo As String, ByVal Monto As Decimal, ByVal userState As Object)
            If (Me.UpdateCajaSaldoAnteriorOperationCompleted Is Nothing) Then
                Me.UpdateCajaSaldoAnteriorOperationCompleted = AddressOf Me.OnUpdateCajaSaldoAnteriorOperationCompleted
            End If
            Me.InvokeAsync("UpdateCajaSaldoAnterior", New Object() {Codigo, Monto}, Me.UpdateCajaSaldoAnteriorOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCajaSaldoAnteriorOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCajaSaldoAnteriorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed update is reported through Error in these args, not as an exception,
                ' because the call is asynchronous.
                RaiseEvent UpdateCajaSaldoAnteriorCompleted(Me, New UpdateCajaSaldoAnteriorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateAperturaCajaEgreso", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateAperturaCajaEgreso(ByVal Codigo As String, ByVal TipoCaja As String, ByVal Fecha As String, ByVal MontoApertura As Decimal, ByVal SaldoAnterior As Decimal, ByVal TotalApertura As Decimal, ByVal Estatus As Boolean, ByVal CodigoTipoCaja As String, ByVal Fecha_Creacion As Date, ByVal Fecha_Modificacion As Date, ByVal Usuario As String, ByVal SaldoTotal As Decimal, ByVal Debitos As Decimal, ByVal Estatus1 As Boolean, ByVal Transferencia As Decimal, ByVal Transferido As Decimal) As String
            ' This sends sixteen values by position. Fecha is a String and is sent as the caller's
            ' own text with no date formatting, while Fecha_Creacion and Fecha_Modificacion are
            ' Date values serialized as dateTime. Same-type neighbours such as the Decimal amounts
            ' or the two Booleans can be swapped without any compile error.
            Dim results() As Object = Me.Invoke("CreateUpdateAperturaCajaEgreso", New Object() {Codigo, TipoCaja, Fecha, MontoApertura, SaldoAnterior, TotalApertura, Estatus, CodigoTipoCaja, Fecha_Creacion, Fecha_Modificacion, Usuario, SaldoTotal, Debitos, Estatus1, Transferencia, Transferido})
            ' The service's String reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload forwards all sixteen values in signature order, plus a Nothing userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateAperturaCajaEgresoAsync(ByVal Codigo As String, ByVal TipoCaja As String, ByVal Fecha As String, ByVal MontoApertura As Decimal, ByVal SaldoAnterior As Decimal, ByVal TotalApertura As Decimal, ByVal Estatus As Boolean, ByVal CodigoTipoCaja As String, ByVal Fecha_Creacion As Date, ByVal Fecha_Modificacion As Date, ByVal Usuario As String, ByVal SaldoTotal As Decimal, ByVal Debitos As Decimal, ByVal Estatus1 As Boolean, ByVal Transferencia As Decimal, ByVal Transferido As Decimal)
            Me.CreateUpdateAperturaCajaEgresoAsync(Codigo, TipoCaja, Fecha, MontoApertura, SaldoAnterior, TotalApertura, Estatus, CodigoTipoCaja, Fecha_Creacion, Fecha_Modificacion, Usuario, SaldoTotal, Debitos, Estatus1, Transferencia, Transferido, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdateAperturaCajaEgresoAsync(ByVal Codigo As String, ByVal TipoCaja As String, ByVal Fecha As String, ByVal MontoApertura As Decimal, ByVal SaldoAnterior As Decimal, ByVal TotalApertura As Decimal, ByVal Estatus As Boolean, ByVal CodigoTipoCaja As String, ByVal Fecha_Creacion As Date, ByVal Fecha_Modificacion As Date, ByVal Usuario As String, ByVal SaldoTotal As Decimal, ByVal Debitos As Decimal, ByVal Estatus1 As Boolean, ByVal Transferencia As Decimal, ByVal Transferido As Decimal, ByVal userState As Object)
            If (Me.CreateUpdateAperturaCajaEgresoOperationCompleted Is Nothing) Then
                Me.CreateUpdateAperturaCajaEgresoOperationCompleted = AddressOf Me.OnCreateUpdateAperturaCajaEgresoOperationCompleted
            End If
            Me.InvokeAsync("CreateUpdateAperturaCajaEgreso", New Object() {Codigo, TipoCaja, Fecha, MontoApertura, SaldoAnterior, TotalApertura, Estatus, CodigoTipoCaja, Fecha_Creacion, Fecha_Modificacion, Usuario, SaldoTotal, Debitos, Estatus1, Transferencia, Transferido}, Me.CreateUpdateAperturaCajaEgresoOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateAperturaCajaEgresoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateAperturaCajaEgresoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the String result through these args once the call completes.
                RaiseEvent CreateUpdateAperturaCajaEgresoCompleted(Me, New CreateUpdateAperturaCajaEgresoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateAperturaCaja", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateAperturaCaja(ByVal CodApertura As String, ByVal CodCaja As String, ByVal NomCaja As String, ByVal MontoApertura As Decimal, ByVal CodigoVendedorSAP As String, ByVal NombreVendedorSAP As String, ByVal CodigoVendedorPOS As String, ByVal NombreVendedorPOS As String, ByVal Usuario As String, ByVal Orden As Integer, ByVal NroTurno As Integer) As String
            ' Orden and NroTurno are adjacent Integers, and the vendor code and name pairs are
            ' adjacent Strings. Swapping either pair compiles and silently sends each value under
            ' the other's element.
            Dim results() As Object = Me.Invoke("CreateUpdateAperturaCaja", New Object() {CodApertura, CodCaja, NomCaja, MontoApertura, CodigoVendedorSAP, NombreVendedorSAP, CodigoVendedorPOS, NombreVendedorPOS, Usuario, Orden, NroTurno})
            ' The service's String reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateUpdateAperturaCajaAsync(ByVal CodApertura As String, ByVal CodCaja As String, ByVal NomCaja As String, ByVal MontoApertura As Decimal, ByVal CodigoVendedorSAP As String, ByVal NombreVendedorSAP As String, ByVal CodigoVendedorPOS As String, ByVal NombreVendedorPOS As String, ByVal Usuario As String, ByVal Orden As Integer, ByVal NroTurno As Integer)
            Me.CreateUpdateAperturaCajaAsync(CodApertura, CodCaja, NomCaja, MontoApertura, CodigoVendedorSAP, NombreVendedorSAP, CodigoVendedorPOS, NombreVendedorPOS, Usuario, Orden, NroTurno, Nothing)
        End Sub
        
        ''' <summary>
        ''' The eleven business values and userState arrive here, and only this overload touches the
        ''' callback field.
        ''' </summary>
        Public Overloads Sub CreateUpdateAperturaCajaAsync(ByVal CodApertura As String, ByVal CodCaja As String, ByVal NomCaja As String, ByVal MontoApertura As Decimal, ByVal CodigoVendedorSAP As String, ByVal NombreVendedorSAP As String, ByVal CodigoVendedorPOS As String, ByVal NombreVendedorPOS As String, ByVal Usuario As String, ByVal Orden As Integer, ByVal NroTurno As Integer, ByVal userState As Object)
            If (Me.CreateUpdateAperturaCajaOperationCompleted Is Nothing) Then
                Me.CreateUpdateAperturaCajaOperationCompleted = AddressOf Me.OnCreateUpdateAperturaCajaOperationCompleted
            End If
            Me.InvokeAsync("CreateUpdateAperturaCaja", New Object() {CodApertura, CodCaja, NomCaja, MontoApertura, CodigoVendedorSAP, NombreVendedorSAP, CodigoVendedorPOS, NombreVendedorPOS, Usuario, Orden, NroTurno}, Me.CreateUpdateAperturaCajaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateAperturaCajaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateAperturaCajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled in these args reports cancellation, in which case no result should be
                ' read.
                RaiseEvent CreateUpdateAperturaCajaCompleted(Me, New CreateUpdateAperturaCajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoEgresoAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoEgresoAll() As System.Data.DataSet
            ' This takes no parameters, so the same request is sent on every call.
            Dim results() As Object = Me.Invoke("GetTipoEgresoAll", New Object(-1) {})
            ' The DataSet is returned as deserialized, with no caching, so each call goes to the
            ' service.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTipoEgresoAllAsync()
            Me.GetTipoEgresoAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetTipoEgresoAllAsync(ByVal userState As Object)
            If (Me.GetTipoEgresoAllOperationCompleted Is Nothing) Then
                Me.GetTipoEgresoAllOperationCompleted = AddressOf Me.OnGetTipoEgresoAllOperationCompleted
            End If
            Me.InvokeAsync("GetTipoEgresoAll", New Object(-1) {}, Me.GetTipoEgresoAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTipoEgresoAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTipoEgresoAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet reaches handlers through the event-args object.
                RaiseEvent GetTipoEgresoAllCompleted(Me, New GetTipoEgresoAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMovimientoBovedaCorrelativo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMovimientoBovedaCorrelativo() As String
            ' The correlativo comes back as a String, with no numeric conversion on the client.
            Dim results() As Object = Me.Invoke("GetMovimientoBovedaCorrelativo", New Object(-1) {})
            ' A reply with no value yields Nothing from this cast.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetMovimientoBovedaCorrelativoAsync()
            Me.GetMovimientoBovedaCorrelativoAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetMovimientoBovedaCorrelativoAsync(ByVal userState As Object)
            If (Me.GetMovimientoBovedaCorrelativoOperationCompleted Is Nothing) Then
                Me.GetMovimientoBovedaCorrelativoOperationCompleted = AddressOf Me.OnGetMovimientoBovedaCorrelativoOperationCompleted
            End If
            ' userState is the only thing that separates concurrent requests for this value.
            Me.InvokeAsync("GetMovimientoBovedaCorrelativo", New Object(-1) {}, Me.GetMovimientoBovedaCorrelativoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMovimientoBovedaCorrelativoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMovimientoBovedaCorrelativoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read the String through the event args after checking Error.
                RaiseEvent GetMovimientoBovedaCorrelativoCompleted(Me, New GetMovimientoBovedaCorrelativoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMovimientosBovedaAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMovimientosBovedaAll(ByVal Nrodoc As String, ByVal fecha As Date) As System.Data.DataSet
            ' fecha is serialized as a dateTime that includes its time part. Passing a value with
            ' a non-midnight time sends that time too, and the service decides how it is compared.
            Dim results() As Object = Me.Invoke("GetMovimientosBovedaAll", New Object() {Nrodoc, fecha})
            ' The reply is read as one DataSet for the given Nrodoc and fecha pair.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetMovimientosBovedaAllAsync(ByVal Nrodoc As String, ByVal fecha As Date)
            Me.GetMovimientosBovedaAllAsync(Nrodoc, fecha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Both Nrodoc and fecha are forwarded with userState. A Nothing fecha is not possible,
        ''' because Date is a value type.
        ''' </summary>
        Public Overloads Sub GetMovimientosBovedaAllAsync(ByVal Nrodoc As String, ByVal fecha As Date, ByVal userState As Object)
            If (Me.GetMovimientosBovedaAllOperationCompleted Is Nothing) Then
                Me.GetMovimientosBovedaAllOperationCompleted = AddressOf Me.OnGetMovimientosBovedaAllOperationCompleted
            End If
            Me.InvokeAsync("GetMovimientosBovedaAll", New Object() {Nrodoc, fecha}, Me.GetMovimientosBovedaAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMovimientosBovedaAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMovimientosBovedaAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' These args carry the DataSet, or the Error from a failed call.
                RaiseEvent GetMovimientosBovedaAllCompleted(Me, New GetMovimientosBovedaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetbuscarMovimientosBovedaHDR", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetbuscarMovimientosBovedaHDR() As System.Data.DataSet
            ' This takes no parameters, so the reply depends only on the service's data.
            Dim results() As Object = Me.Invoke("GetbuscarMovimientosBovedaHDR", New Object(-1) {})
            ' The DataSet is returned to the caller without further processing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetbuscarMovimientosBovedaHDRAsync()
            Me.GetbuscarMovimientosBovedaHDRAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetbuscarMovimientosBovedaHDRAsync(ByVal userState As Object)
            If (Me.GetbuscarMovimientosBovedaHDROperationCompleted Is Nothing) Then
                Me.GetbuscarMovimientosBovedaHDROperationCompleted = AddressOf Me.OnGetbuscarMovimientosBovedaHDROperationCompleted
            End If
            Me.InvokeAsync("GetbuscarMovimientosBovedaHDR", New Object(-1) {}, Me.GetbuscarMovimientosBovedaHDROperationCompleted, userState)
        End Sub
        
        Private Sub OnGetbuscarMovimientosBovedaHDROperationCompleted(ByVal arg As Object)
            If (Not (Me.GetbuscarMovimientosBovedaHDRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is the last Completed event in the class and follows the same pattern,
                ' raised only when a handler is attached.
                RaiseEvent GetbuscarMovimientosBovedaHDRCompleted(Me, New GetbuscarMovimientosBovedaHDRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class

End Namespace
