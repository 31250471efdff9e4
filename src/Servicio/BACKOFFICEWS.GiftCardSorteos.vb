' Calls the operations of a remote SOAP web service over HTTP through the base
' SoapHttpClientProtocol, with each operation given the same group of members. A blocking method
' sends the request through Invoke and casts the first returned value. Two Async overloads start
' the same request through InvokeAsync. A private handler turns the library's
' InvokeCompletedEventArgs into an event for that operation. A blocking method and its Async twin
' pass the same operation name string, which the base class resolves to the method carrying the
' SoapDocumentMethodAttribute, so the wire format is declared once per operation. Between calls
' the class keeps one cached completion delegate per operation, created on the first async call,
' and the subscribers of each Completed event.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The SOAP action and the request and response namespaces decide how the service
        ''' dispatches this call. With Literal use and Wrapped style, the eleven arguments become
        ''' child elements of a CreateUpdateGiftCard wrapper, each named after its parameter, so
        ''' renaming a parameter changes the XML sent. Date and Decimal are value types, so an unset
        ''' FechaAnulacion goes out as Date.MinValue and an unset saldo as 0, not as missing
        ''' elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateGiftCard", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateGiftCard(ByVal Codigo As String, ByVal CodigoCliente As String, ByVal Descripcion As String, ByVal Asignada As Boolean, ByVal Estado As Boolean, ByVal FechaCreacion As Date, ByVal FechaActivacion As Date, ByVal FechaAnulacion As Date, ByVal saldo As Decimal, ByVal SaldoActual As Decimal, ByVal ID As String) As String
            ' Invoke blocks until the response arrives and serializes this array by position
            ' against the method's parameter list, so the order must stay identical to the
            ' signature. A SOAP fault surfaces as a SoapException before the cast below runs.
            Dim results() As Object = Me.Invoke("CreateUpdateGiftCard", New Object() {Codigo, CodigoCliente, Descripcion, Asignada, Estado, FechaCreacion, FechaActivacion, FechaAnulacion, saldo, SaldoActual, ID})
            ' Element 0 of the results holds the operation's return value; a Nothing element casts
            ' to a Nothing String.
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state, so a handler cannot use UserState to tell this call
        ''' apart from other calls started the same way.
        ''' </summary>
        Public Overloads Sub CreateUpdateGiftCardAsync(ByVal Codigo As String, ByVal CodigoCliente As String, ByVal Descripcion As String, ByVal Asignada As Boolean, ByVal Estado As Boolean, ByVal FechaCreacion As Date, ByVal FechaActivacion As Date, ByVal FechaAnulacion As Date, ByVal saldo As Decimal, ByVal SaldoActual As Decimal, ByVal ID As String)
            Me.CreateUpdateGiftCardAsync(Codigo, CodigoCliente, Descripcion, Asignada, Estado, FechaCreacion, FechaActivacion, FechaAnulacion, saldo, SaldoActual, ID, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking. userState is handed back untouched in the
        ''' completion event args so callers can match each completion to its request.
        ''' </summary>
        Public Overloads Sub CreateUpdateGiftCardAsync(ByVal Codigo As String, ByVal CodigoCliente As String, ByVal Descripcion As String, ByVal Asignada As Boolean, ByVal Estado As Boolean, ByVal FechaCreacion As Date, ByVal FechaActivacion As Date, ByVal FechaAnulacion As Date, ByVal saldo As Decimal, ByVal SaldoActual As Decimal, ByVal ID As String, ByVal userState As Object)
            ' The completion delegate is built on the first async call and reused by every later
            ' call to this operation on the same proxy instance.
            If (Me.CreateUpdateGiftCardOperationCompleted Is Nothing) Then
                Me.CreateUpdateGiftCardOperationCompleted = AddressOf Me.OnCreateUpdateGiftCardOperationCompleted
            End If
            ' Uses the same operation name and argument order as the blocking method, because
            ' InvokeAsync resolves the same SOAP metadata by that name. The library later calls
            ' the cached delegate through the synchronization context that was current when the
            ' call started.
            Me.InvokeAsync("CreateUpdateGiftCard", New Object() {Codigo, CodigoCliente, Descripcion, Asignada, Estado, FechaCreacion, FechaActivacion, FechaAnulacion, saldo, SaldoActual, ID}, Me.CreateUpdateGiftCardOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the library's completion object and republishes it as the typed
        ''' CreateUpdateGiftCardCompleted event.
        ''' </summary>
        Private Sub OnCreateUpdateGiftCardOperationCompleted(ByVal arg As Object)
            ' CreateUpdateGiftCardCompletedEvent is the backing delegate VB generates for the
            ' event. When nothing is subscribed, the result and any error are dropped without
            ' notice.
            If (Not (Me.CreateUpdateGiftCardCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this narrowing
                ' cast matches what arrives.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is forwarded together with Error and Cancelled, so a
                ' handler must check those two flags before trusting the results.
                RaiseEvent CreateUpdateGiftCardCompleted(Me, New CreateUpdateGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' DeleteGiftCard sends one element named CodTarjeta, with a capital T. UpdateSaldoGiftCard
        ''' and the other card operations spell it Codtarjeta, and the element names follow each
        ''' signature exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteGiftCard", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteGiftCard(ByVal CodTarjeta As String) As String
            ' The one-element array matches the single parameter. A transport failure or a fault
            ' throws here, so the cast on the next line only runs on a real response.
            Dim results() As Object = Me.Invoke("DeleteGiftCard", New Object() {CodTarjeta})
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state and delegates to the two-argument overload.
        ''' </summary>
        Public Overloads Sub DeleteGiftCardAsync(ByVal CodTarjeta As String)
            Me.DeleteGiftCardAsync(CodTarjeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking delete. The card code and userState travel separately: only the code is
        ''' sent to the service.
        ''' </summary>
        Public Overloads Sub DeleteGiftCardAsync(ByVal CodTarjeta As String, ByVal userState As Object)
            If (Me.DeleteGiftCardOperationCompleted Is Nothing) Then
                Me.DeleteGiftCardOperationCompleted = AddressOf Me.OnDeleteGiftCardOperationCompleted
            End If
            ' Reuses the lazily created DeleteGiftCardOperationCompleted delegate, so many deletes
            ' in flight share one callback instance.
            Me.InvokeAsync("DeleteGiftCard", New Object() {CodTarjeta}, Me.DeleteGiftCardOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises DeleteGiftCardCompleted only when a handler is attached; otherwise the string the
        ''' service returned is discarded.
        ''' </summary>
        Private Sub OnDeleteGiftCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteGiftCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteGiftCardCompleted(Me, New DeleteGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments, so the wrapped request element is empty and the reply carries a
        ''' DataSet, which the serializer rebuilds from its embedded schema and data.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCobroByGiftCard", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCobroByGiftCard() As System.Data.DataSet
            ' New Object(-1) {} has upper bound -1, which means zero elements, matching the empty
            ' parameter list. A Nothing array here would not describe "no arguments".
            Dim results() As Object = Me.Invoke("GetCobroByGiftCard", New Object(-1) {})
            ' The DataSet cast fails with InvalidCastException if element 0 holds another type; a
            ' Nothing element yields a Nothing DataSet that callers must check for.
            Return CType(results(0), System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Parameterless shortcut that starts the call with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetCobroByGiftCardAsync()
            Me.GetCobroByGiftCardAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy delegate caching as the other operations, keyed to GetCobroByGiftCard.
        ''' </summary>
        Public Overloads Sub GetCobroByGiftCardAsync(ByVal userState As Object)
            If (Me.GetCobroByGiftCardOperationCompleted Is Nothing) Then
                Me.GetCobroByGiftCardOperationCompleted = AddressOf Me.OnGetCobroByGiftCardOperationCompleted
            End If
            ' Passes the same zero-length argument array as the blocking call, because InvokeAsync
            ' serializes by the same parameter metadata.
            Me.InvokeAsync("GetCobroByGiftCard", New Object(-1) {}, Me.GetCobroByGiftCardOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the library's completion object into GetCobroByGiftCardCompleted, skipping the
        ''' work when no subscriber exists.
        ''' </summary>
        Private Sub OnGetCobroByGiftCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCobroByGiftCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCobroByGiftCardCompleted(Me, New GetCobroByGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends three elements (Codtarjeta, CodCliente, SaldoActual). Because SaldoActual is a
        ''' non-nullable Decimal, a caller cannot send "no balance"; 0 is transmitted instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateSaldoGiftCard", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSaldoGiftCard(ByVal Codtarjeta As String, ByVal CodCliente As String, ByVal SaldoActual As Decimal) As String
            ' Argument order mirrors the signature. Swapping Codtarjeta and CodCliente here would
            ' put each value under the other's element name.
            Dim results() As Object = Me.Invoke("UpdateSaldoGiftCard", New Object() {Codtarjeta, CodCliente, SaldoActual})
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Delegates to the four-argument overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub UpdateSaldoGiftCardAsync(ByVal Codtarjeta As String, ByVal CodCliente As String, ByVal SaldoActual As Decimal)
            Me.UpdateSaldoGiftCardAsync(Codtarjeta, CodCliente, SaldoActual, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking balance update, matched to its completion only through userState.
        ''' </summary>
        Public Overloads Sub UpdateSaldoGiftCardAsync(ByVal Codtarjeta As String, ByVal CodCliente As String, ByVal SaldoActual As Decimal, ByVal userState As Object)
            If (Me.UpdateSaldoGiftCardOperationCompleted Is Nothing) Then
                Me.UpdateSaldoGiftCardOperationCompleted = AddressOf Me.OnUpdateSaldoGiftCardOperationCompleted
            End If
            ' The string name must equal the blocking method's name. If the blocking method is
            ' renamed without changing this literal, the lookup of the SOAP metadata fails when
            ' the call runs.
            Me.InvokeAsync("UpdateSaldoGiftCard", New Object() {Codtarjeta, CodCliente, SaldoActual}, Me.UpdateSaldoGiftCardOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateSaldoGiftCardCompleted with the raw results when a handler is attached;
        ''' otherwise the reply is ignored.
        ''' </summary>
        Private Sub OnUpdateSaldoGiftCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSaldoGiftCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateSaldoGiftCardCompleted(Me, New UpdateSaldoGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up data by a CodCaja code and returns a DataSet, whose tables and columns are
        ''' defined by the service, not by this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCaja_FormaPagoGiftCard", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCaja_FormaPagoGiftCard(ByVal CodCaja As String) As System.Data.DataSet
            ' A single-element argument array carrying CodCaja.
            Dim results() As Object = Me.Invoke("GetCaja_FormaPagoGiftCard", New Object() {CodCaja})
            Return CType(results(0), System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Shortcut that supplies Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetCaja_FormaPagoGiftCardAsync(ByVal CodCaja As String)
            Me.GetCaja_FormaPagoGiftCardAsync(CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the completion delegate on the first use and starts the request.
        ''' </summary>
        Public Overloads Sub GetCaja_FormaPagoGiftCardAsync(ByVal CodCaja As String, ByVal userState As Object)
            If (Me.GetCaja_FormaPagoGiftCardOperationCompleted Is Nothing) Then
                Me.GetCaja_FormaPagoGiftCardOperationCompleted = AddressOf Me.OnGetCaja_FormaPagoGiftCardOperationCompleted
            End If
            Me.InvokeAsync("GetCaja_FormaPagoGiftCard", New Object() {CodCaja}, Me.GetCaja_FormaPagoGiftCardOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in GetCaja_FormaPagoGiftCardCompletedEventArgs for subscribers.
        ''' </summary>
        Private Sub OnGetCaja_FormaPagoGiftCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCaja_FormaPagoGiftCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCaja_FormaPagoGiftCardCompleted(Me, New GetCaja_FormaPagoGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name is spelled GetGitfCardVerifyExists in both the SOAP action and the
        ''' method name. The service dispatches on this exact spelling, so it must stay as written.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGitfCardVerifyExists", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGitfCardVerifyExists(ByVal Codtarjeta As String) As Boolean
            Dim results() As Object = Me.Invoke("GetGitfCardVerifyExists", New Object() {Codtarjeta})
            ' With Option Strict Off, CType of a Nothing element to Boolean yields False, so a
            ' missing value reads the same as "card does not exist".
            Return CType(results(0), Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the existence check with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetGitfCardVerifyExistsAsync(ByVal Codtarjeta As String)
            Me.GetGitfCardVerifyExistsAsync(Codtarjeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate on the first use, then starts the check.
        ''' </summary>
        Public Overloads Sub GetGitfCardVerifyExistsAsync(ByVal Codtarjeta As String, ByVal userState As Object)
            If (Me.GetGitfCardVerifyExistsOperationCompleted Is Nothing) Then
                Me.GetGitfCardVerifyExistsOperationCompleted = AddressOf Me.OnGetGitfCardVerifyExistsOperationCompleted
            End If
            Me.InvokeAsync("GetGitfCardVerifyExists", New Object() {Codtarjeta}, Me.GetGitfCardVerifyExistsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the Boolean result, still boxed in the Results array, through
        ''' GetGitfCardVerifyExistsCompleted.
        ''' </summary>
        Private Sub OnGetGitfCardVerifyExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGitfCardVerifyExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGitfCardVerifyExistsCompleted(Me, New GetGitfCardVerifyExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Codigo, CodigoCliente, Monto and FechaVencimiento. FechaVencimiento is a
        ''' non-nullable Date, so every call transmits some expiry date.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateRecargaGiftCard", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateRecargaGiftCard(ByVal Codigo As String, ByVal CodigoCliente As String, ByVal Monto As Decimal, ByVal FechaVencimiento As Date) As String
            ' The four values are packed in signature order for positional serialization.
            Dim results() As Object = Me.Invoke("UpdateRecargaGiftCard", New Object() {Codigo, CodigoCliente, Monto, FechaVencimiento})
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Supplies a Nothing user state and calls the five-argument overload.
        ''' </summary>
        Public Overloads Sub UpdateRecargaGiftCardAsync(ByVal Codigo As String, ByVal CodigoCliente As String, ByVal Monto As Decimal, ByVal FechaVencimiento As Date)
            Me.UpdateRecargaGiftCardAsync(Codigo, CodigoCliente, Monto, FechaVencimiento, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking recharge. Overlapping calls can be told apart only by giving each its own
        ''' userState.
        ''' </summary>
        Public Overloads Sub UpdateRecargaGiftCardAsync(ByVal Codigo As String, ByVal CodigoCliente As String, ByVal Monto As Decimal, ByVal FechaVencimiento As Date, ByVal userState As Object)
            If (Me.UpdateRecargaGiftCardOperationCompleted Is Nothing) Then
                Me.UpdateRecargaGiftCardOperationCompleted = AddressOf Me.OnUpdateRecargaGiftCardOperationCompleted
            End If
            Me.InvokeAsync("UpdateRecargaGiftCard", New Object() {Codigo, CodigoCliente, Monto, FechaVencimiento}, Me.UpdateRecargaGiftCardOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateRecargaGiftCardCompleted, or drops the reply when no handler is attached.
        ''' </summary>
        Private Sub OnUpdateRecargaGiftCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateRecargaGiftCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateRecargaGiftCardCompleted(Me, New UpdateRecargaGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a card code and a Boolean Status. Both True and False are transmitted as explicit
        ''' element values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateEstatusGiftCard", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateEstatusGiftCard(ByVal Codtarjeta As String, ByVal Status As Boolean) As String
            ' A two-element array in the same order as Codtarjeta and Status in the signature.
            Dim results() As Object = Me.Invoke("UpdateEstatusGiftCard", New Object() {Codtarjeta, Status})
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state to the three-argument overload.
        ''' </summary>
        Public Overloads Sub UpdateEstatusGiftCardAsync(ByVal Codtarjeta As String, ByVal Status As Boolean)
            Me.UpdateEstatusGiftCardAsync(Codtarjeta, Status, Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the status-update completion delegate once, then starts the request.
        ''' </summary>
        Public Overloads Sub UpdateEstatusGiftCardAsync(ByVal Codtarjeta As String, ByVal Status As Boolean, ByVal userState As Object)
            If (Me.UpdateEstatusGiftCardOperationCompleted Is Nothing) Then
                Me.UpdateEstatusGiftCardOperationCompleted = AddressOf Me.OnUpdateEstatusGiftCardOperationCompleted
            End If
            Me.InvokeAsync("UpdateEstatusGiftCard", New Object() {Codtarjeta, Status}, Me.UpdateEstatusGiftCardOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Publishes the completion as UpdateEstatusGiftCardCompleted when a subscriber exists.
        ''' </summary>
        Private Sub OnUpdateEstatusGiftCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateEstatusGiftCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateEstatusGiftCardCompleted(Me, New UpdateEstatusGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no input and returns the next sorteo number as a string, so any numbering or
        ''' formatting is decided by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextSorteoNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextSorteoNumber() As String
            ' Zero-length argument array for a parameterless operation.
            Dim results() As Object = Me.Invoke("GetNextSorteoNumber", New Object(-1) {})
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Starts the request with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetNextSorteoNumberAsync()
            Me.GetNextSorteoNumberAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily creates the completion delegate shared by every async request for the next sorteo
        ''' number.
        ''' </summary>
        Public Overloads Sub GetNextSorteoNumberAsync(ByVal userState As Object)
            If (Me.GetNextSorteoNumberOperationCompleted Is Nothing) Then
                Me.GetNextSorteoNumberOperationCompleted = AddressOf Me.OnGetNextSorteoNumberOperationCompleted
            End If
            Me.InvokeAsync("GetNextSorteoNumber", New Object(-1) {}, Me.GetNextSorteoNumberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the returned string inside GetNextSorteoNumberCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetNextSorteoNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextSorteoNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextSorteoNumberCompleted(Me, New GetNextSorteoNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet from a parameterless query; no filtering is requested from this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetConsultarSorteosHDR", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConsultarSorteosHDR() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetConsultarSorteosHDR", New Object(-1) {})
            ' The cast passes Nothing through unchanged when the response element is empty.
            Return CType(results(0), System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetConsultarSorteosHDRAsync()
            Me.GetConsultarSorteosHDRAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Ensures the completion delegate exists, then sends an empty argument list.
        ''' </summary>
        Public Overloads Sub GetConsultarSorteosHDRAsync(ByVal userState As Object)
            If (Me.GetConsultarSorteosHDROperationCompleted Is Nothing) Then
                Me.GetConsultarSorteosHDROperationCompleted = AddressOf Me.OnGetConsultarSorteosHDROperationCompleted
            End If
            Me.InvokeAsync("GetConsultarSorteosHDR", New Object(-1) {}, Me.GetConsultarSorteosHDROperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetConsultarSorteosHDRCompleted for subscribers and otherwise ignores the result.
        ''' </summary>
        Private Sub OnGetConsultarSorteosHDROperationCompleted(ByVal arg As Object)
            If (Not (Me.GetConsultarSorteosHDRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetConsultarSorteosHDRCompleted(Me, New GetConsultarSorteosHDRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless call that returns a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSorteosActivosSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSorteosActivosSelectAll() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSorteosActivosSelectAll", New Object(-1) {})
            ' A DataSet is a reference type, so the value returned here is the instance the
            ' deserializer built and callers may change it freely.
            Return CType(results(0), System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no user state.
        ''' </summary>
        Public Overloads Sub GetSorteosActivosSelectAllAsync()
            Me.GetSorteosActivosSelectAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate on the first async request for this operation.
        ''' </summary>
        Public Overloads Sub GetSorteosActivosSelectAllAsync(ByVal userState As Object)
            If (Me.GetSorteosActivosSelectAllOperationCompleted Is Nothing) Then
                Me.GetSorteosActivosSelectAllOperationCompleted = AddressOf Me.OnGetSorteosActivosSelectAllOperationCompleted
            End If
            Me.InvokeAsync("GetSorteosActivosSelectAll", New Object(-1) {}, Me.GetSorteosActivosSelectAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion object into the typed GetSorteosActivosSelectAllCompleted event.
        ''' </summary>
        Private Sub OnGetSorteosActivosSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSorteosActivosSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSorteosActivosSelectAllCompleted(Me, New GetSorteosActivosSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches a DataSet for one Codigo. The element name Codigo is sent exactly as the
        ''' parameter is spelled.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSorteoSelectByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSorteoSelectByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' A one-element array carrying Codigo.
            Dim results() As Object = Me.Invoke("GetSorteoSelectByCodigo", New Object() {Codigo})
            Return CType(results(0), System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Calls the overload that takes userState, passing Nothing.
        ''' </summary>
        Public Overloads Sub GetSorteoSelectByCodigoAsync(ByVal Codigo As String)
            Me.GetSorteoSelectByCodigoAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the lookup asynchronously after ensuring the completion delegate exists.
        ''' </summary>
        Public Overloads Sub GetSorteoSelectByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetSorteoSelectByCodigoOperationCompleted Is Nothing) Then
                Me.GetSorteoSelectByCodigoOperationCompleted = AddressOf Me.OnGetSorteoSelectByCodigoOperationCompleted
            End If
            Me.InvokeAsync("GetSorteoSelectByCodigo", New Object() {Codigo}, Me.GetSorteoSelectByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetSorteoSelectByCodigoCompleted when it has subscribers.
        ''' </summary>
        Private Sub OnGetSorteoSelectByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSorteoSelectByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSorteoSelectByCodigoCompleted(Me, New GetSorteoSelectByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet as the single DatosSorteo element. The serializer writes its
        ''' schema and data, so the tables and columns must be ones the service expects. The string
        ''' reply comes back as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateSorteo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateSorteo(ByVal DatosSorteo As System.Data.DataSet) As String
            ' The DataSet travels as one array element. Passing Nothing sends an empty DatosSorteo
            ' element instead of throwing here.
            Dim results() As Object = Me.Invoke("CreateUpdateSorteo", New Object() {DatosSorteo})
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Starts the request with a Nothing user state.
        ''' </summary>
        Public Overloads Sub CreateUpdateSorteoAsync(ByVal DatosSorteo As System.Data.DataSet)
            Me.CreateUpdateSorteoAsync(DatosSorteo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking create or update of a sorteo from a DataSet. Changing that DataSet before
        ''' the request is serialized can alter what gets sent.
        ''' </summary>
        Public Overloads Sub CreateUpdateSorteoAsync(ByVal DatosSorteo As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateUpdateSorteoOperationCompleted Is Nothing) Then
                Me.CreateUpdateSorteoOperationCompleted = AddressOf Me.OnCreateUpdateSorteoOperationCompleted
            End If
            Me.InvokeAsync("CreateUpdateSorteo", New Object() {DatosSorteo}, Me.CreateUpdateSorteoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the service's string reply through CreateUpdateSorteoCompleted.
        ''' </summary>
        Private Sub OnCreateUpdateSorteoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateSorteoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateSorteoCompleted(Me, New CreateUpdateSorteoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless call that returns a DataSet built by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionFidelizacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionFidelizacion() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetParametrizacionFidelizacion", New Object(-1) {})
            ' Casts element 0. A wrong type raises InvalidCastException, and an empty element
            ' gives Nothing.
            Return CType(results(0), System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetParametrizacionFidelizacionAsync()
            Me.GetParametrizacionFidelizacionAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the completion delegate once, then issues the empty-argument request.
        ''' </summary>
        Public Overloads Sub GetParametrizacionFidelizacionAsync(ByVal userState As Object)
            If (Me.GetParametrizacionFidelizacionOperationCompleted Is Nothing) Then
                Me.GetParametrizacionFidelizacionOperationCompleted = AddressOf Me.OnGetParametrizacionFidelizacionOperationCompleted
            End If
            Me.InvokeAsync("GetParametrizacionFidelizacion", New Object(-1) {}, Me.GetParametrizacionFidelizacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetParametrizacionFidelizacionCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnGetParametrizacionFidelizacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetParametrizacionFidelizacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetParametrizacionFidelizacionCompleted(Me, New GetParametrizacionFidelizacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless call that returns the next fidelizacion number as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextFidelizacionNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextFidelizacionNumber() As String
            Dim results() As Object = Me.Invoke("GetNextFidelizacionNumber", New Object(-1) {})
            ' Returns the string unparsed; callers that need a number must convert it themselves.
            Return CType(results(0), String)
        End Function
        
        ''' <summary>
        ''' Starts the request with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetNextFidelizacionNumberAsync()
            Me.GetNextFidelizacionNumberAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnGetNextFidelizacionNumberOperationCompleted and reuses it for later
        ''' calls.
        ''' </summary>
        Public Overloads Sub GetNextFidelizacionNumberAsync(ByVal userState As Object)
            If (Me.GetNextFidelizacionNumberOperationCompleted Is Nothing) Then
                Me.GetNextFidelizacionNumberOperationCompleted = AddressOf Me.OnGetNextFidelizacionNumberOperationCompleted
            End If
            Me.InvokeAsync("GetNextFidelizacionNumber", New Object(-1) {}, Me.GetNextFidelizacionNumberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Relays the completion through GetNextFidelizacionNumberCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetNextFidelizacionNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextFidelizacionNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextFidelizacionNumberCompleted(Me, New GetNextFidelizacionNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless call that returns a DataSet from the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFidelizacionSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFidelizacionSelectAll() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetFidelizacionSelectAll", New Object(-1) {})
            ' An empty response element gives Nothing rather than an empty DataSet.
            Return CType(results(0), System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload that takes userState, passing Nothing, so the completion
        ''' carries no caller state.
        ''' </summary>
        Public Overloads Sub GetFidelizacionSelectAllAsync()
            Me.GetFidelizacionSelectAllAsync(Nothing)
        End Sub
        
    End Class
    
End Namespace
