' Client-side SOAP proxy calls to a web service that returns master-data sets as strings and
' accepts DataSets to synchronize, built on SoapHttpClientProtocol. Each operation has up to three
' forms: a blocking function that calls Invoke and returns the string in results(0), Async
' overloads that pass the same operation name and arguments to InvokeAsync, and a private
' On...Completed callback that raises the matching Completed event. Get operations send no
' parameters, and Sincronizar operations send a single DataSet named Datos. Each operation's
' completion delegate field is created on the first async call and reused after that. The result
' then reaches handlers through the event args rather than a return value.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPB1
    
    Partial Public Class SAPWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts GetBancosSAPAll without blocking, and the result arrives later through the
        ''' GetBancosSAPAllCompleted event. userState is handed to the event args unchanged, so
        ''' callers can match completions to requests and pass the same object to CancelAsync.
        ''' Overlapping calls on one proxy need distinct userState values.
        ''' </summary>
        Public Overloads Sub GetBancosSAPAllAsync(ByVal userState As Object)
            ' The completion delegate is built only on the first async call and then kept in the
            ' field, so later calls reuse the same delegate instead of creating a new one each
            ' time.
            If (Me.GetBancosSAPAllOperationCompleted Is Nothing) Then
                Me.GetBancosSAPAllOperationCompleted = AddressOf Me.OnGetBancosSAPAllOperationCompleted
            End If
            ' New Object(-1) {} has upper bound -1, which means zero elements, because this
            ' operation sends no parameters. InvokeAsync returns at once and later runs the
            ' delegate with an InvokeCompletedEventArgs.
            Me.InvokeAsync("GetBancosSAPAll", New Object(-1) {}, Me.GetBancosSAPAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class finishes the GetBancosSAPAll request, on the synchronization
        ''' context captured when InvokeAsync was called. In a WinForms or WPF client that is the UI
        ''' thread, so handlers may touch controls.
        ''' </summary>
        Private Sub OnGetBancosSAPAllOperationCompleted(ByVal arg As Object)
            ' GetBancosSAPAllCompletedEvent is the hidden backing field that Visual Basic creates
            ' for the GetBancosSAPAllCompleted event. When it is Nothing no handler is attached,
            ' and the response is dropped without building event args.
            If (Not (Me.GetBancosSAPAllCompletedEvent) Is Nothing) Then
                ' The base class passes an InvokeCompletedEventArgs as the Object argument, so
                ' this cast succeeds. Results holds the decoded response values, and Error holds
                ' the exception when the call failed.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState go to the event args unchanged. Handlers
                ' should check Error and Cancelled before reading the result.
                RaiseEvent GetBancosSAPAllCompleted(Me, New GetBancosSAPAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first argument is the SOAPAction header value and must match what the service
        ''' expects. Literal use with Wrapped parameters means the request body is one element named
        ''' after the operation in the request namespace, with each parameter as a child element,
        ''' and the response is wrapped the same way.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarBancosSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarBancosSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Invoke blocks until the response arrives. It looks up this attribute and the
            ' parameter layout through the proxy method whose name equals the string, so renaming
            ' SincronizarBancosSAPB1All without changing the string breaks the call. A SOAP fault
            ' sent back by the service is thrown here as a SoapException.
            Dim results() As Object = Me.Invoke("SincronizarBancosSAPB1All", New Object() {Datos})
            ' results holds the response's output values in declaration order. With a single
            ' String return value and no ByRef parameters it has one element, so index 0 is the
            ' reply.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without state that forwards Nothing as userState, so the completion event
        ''' reports Nothing as its UserState.
        ''' </summary>
        Public Overloads Sub SincronizarBancosSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarBancosSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same request as the blocking SincronizarBancosSAPB1All, but the calling thread returns
        ''' immediately. An exception during the call does not surface here; it arrives as Error in
        ''' the Completed event.
        ''' </summary>
        Public Overloads Sub SincronizarBancosSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarBancosSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarBancosSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarBancosSAPB1AllOperationCompleted
            End If
            ' The argument array has one element for the single Datos parameter. The base class
            ' pairs array entries with the method's parameters by position, so the order must
            ' follow the SincronizarBancosSAPB1All declaration.
            Me.InvokeAsync("SincronizarBancosSAPB1All", New Object() {Datos}, Me.SincronizarBancosSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SincronizarBancosSAPB1AllCompleted with the service's reply string in Results(0),
        ''' the same value the blocking call would return.
        ''' </summary>
        Private Sub OnSincronizarBancosSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarBancosSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarBancosSAPB1AllCompleted(Me, New SincronizarBancosSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the GetImpuestosSAPAll data as one string. No request parameters are sent, and the
        ''' wrapped response element carries the single return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetImpuestosSAPAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImpuestosSAPAll() As String
            ' The calling thread waits for the whole HTTP round trip, bounded by the Timeout
            ' property inherited from WebClientProtocol. A timeout or transport failure is thrown
            ' here as a WebException.
            Dim results() As Object = Me.Invoke("GetImpuestosSAPAll", New Object(-1) {})
            ' A nil return element deserializes to Nothing, and CType passes Nothing through, so
            ' callers can receive Nothing rather than a string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the userState overload with Nothing, so both overloads share one completion
        ''' delegate and one Completed event.
        ''' </summary>
        Public Overloads Sub GetImpuestosSAPAllAsync()
            Me.GetImpuestosSAPAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetImpuestosSAPAllAsync(ByVal userState As Object)
            If (Me.GetImpuestosSAPAllOperationCompleted Is Nothing) Then
                Me.GetImpuestosSAPAllOperationCompleted = AddressOf Me.OnGetImpuestosSAPAllOperationCompleted
            End If
            ' The operation name given to InvokeAsync must equal the blocking function's name
            ' GetImpuestosSAPAll, because the base class resolves the SOAP settings from that
            ' method.
            Me.InvokeAsync("GetImpuestosSAPAll", New Object(-1) {}, Me.GetImpuestosSAPAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetImpuestosSAPAllOperationCompleted(ByVal arg As Object)
            ' Skipping the event when no handler is attached still lets the request complete on
            ' the server. Only the client-side notification is dropped.
            If (Not (Me.GetImpuestosSAPAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetImpuestosSAPAllCompleted(Me, New GetImpuestosSAPAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Datos to the SincronizarImpuestosSAPB1All action and returns the service's reply
        ''' string. The DataSet is written into the request body by XmlSerializer, including its
        ''' schema.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarImpuestosSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarImpuestosSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Passing Nothing for Datos still sends the request, with an empty or nil Datos
            ' element in the body.
            Dim results() As Object = Me.Invoke("SincronizarImpuestosSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarImpuestosSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarImpuestosSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState becomes the key for this pending operation in the base class. CancelAsync with
        ''' the same object marks it Cancelled, and the handler then sees Cancelled True.
        ''' </summary>
        Public Overloads Sub SincronizarImpuestosSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarImpuestosSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarImpuestosSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarImpuestosSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarImpuestosSAPB1All", New Object() {Datos}, Me.SincronizarImpuestosSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarImpuestosSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarImpuestosSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarImpuestosSAPB1AllCompleted(Me, New SincronizarImpuestosSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the price-list data with GetListaPreciosSAPAll. The read name uses Precios, while
        ''' the matching sync action below uses ListaPrecio, and each string matches only its own
        ''' method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaPreciosSAPAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaPreciosSAPAll() As String
            ' With Option Strict Off, late-bound conversions are allowed in this file. CType still
            ' states the String conversion of the result explicitly.
            Dim results() As Object = Me.Invoke("GetListaPreciosSAPAll", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetListaPreciosSAPAllAsync()
            Me.GetListaPreciosSAPAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetListaPreciosSAPAllAsync(ByVal userState As Object)
            If (Me.GetListaPreciosSAPAllOperationCompleted Is Nothing) Then
                Me.GetListaPreciosSAPAllOperationCompleted = AddressOf Me.OnGetListaPreciosSAPAllOperationCompleted
            End If
            Me.InvokeAsync("GetListaPreciosSAPAll", New Object(-1) {}, Me.GetListaPreciosSAPAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for GetListaPreciosSAPAll. It mirrors the other callbacks except for the
        ''' event and args types it uses.
        ''' </summary>
        Private Sub OnGetListaPreciosSAPAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListaPreciosSAPAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListaPreciosSAPAllCompleted(Me, New GetListaPreciosSAPAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The SOAPAction and method name here are SincronizarListaPrecioSAPB1All. Callers and the
        ''' service must use exactly this spelling; the similar GetListaPreciosSAPAll name cannot
        ''' stand in for it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarListaPrecioSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarListaPrecioSAPB1All(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarListaPrecioSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarListaPrecioSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarListaPrecioSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Datos travels in the argument array handed to InvokeAsync, and the serialized request is
        ''' sent after this method has returned.
        ''' </summary>
        Public Overloads Sub SincronizarListaPrecioSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarListaPrecioSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarListaPrecioSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarListaPrecioSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarListaPrecioSAPB1All", New Object() {Datos}, Me.SincronizarListaPrecioSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarListaPrecioSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarListaPrecioSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarListaPrecioSAPB1AllCompleted(Me, New SincronizarListaPrecioSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most Get operations here, this action and method carry no All suffix. The string
        ''' passed to Invoke must still equal the method name GetVendedorSAP exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVendedorSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVendedorSAP() As String
            Dim results() As Object = Me.Invoke("GetVendedorSAP", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetVendedorSAPAsync()
            Me.GetVendedorSAPAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation has its own delegate field and event, so a GetVendedorSAP call and a sync
        ''' call can run at the same time without their completions mixing.
        ''' </summary>
        Public Overloads Sub GetVendedorSAPAsync(ByVal userState As Object)
            If (Me.GetVendedorSAPOperationCompleted Is Nothing) Then
                Me.GetVendedorSAPOperationCompleted = AddressOf Me.OnGetVendedorSAPOperationCompleted
            End If
            Me.InvokeAsync("GetVendedorSAP", New Object(-1) {}, Me.GetVendedorSAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVendedorSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVendedorSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVendedorSAPCompleted(Me, New GetVendedorSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Datos to SincronizarVendedorSAPB1All and returns the reply string. The blocking
        ''' form ties up the calling thread for the whole upload and server processing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarVendedorSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarVendedorSAPB1All(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarVendedorSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarVendedorSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarVendedorSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub SincronizarVendedorSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarVendedorSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarVendedorSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarVendedorSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarVendedorSAPB1All", New Object() {Datos}, Me.SincronizarVendedorSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SincronizarVendedorSAPB1AllCompleted with the reply, or with Error set when the
        ''' request failed or the service returned a fault.
        ''' </summary>
        Private Sub OnSincronizarVendedorSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarVendedorSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarVendedorSAPB1AllCompleted(Me, New SincronizarVendedorSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the GetPlandeCuentasSAPB1All data. The Get name uses PlandeCuentas, and the sync
        ''' action below uses PlandeCuenta, so each keeps its own exact spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPlandeCuentasSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPlandeCuentasSAPB1All() As String
            Dim results() As Object = Me.Invoke("GetPlandeCuentasSAPB1All", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetPlandeCuentasSAPB1AllAsync()
            Me.GetPlandeCuentasSAPB1AllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetPlandeCuentasSAPB1AllAsync(ByVal userState As Object)
            If (Me.GetPlandeCuentasSAPB1AllOperationCompleted Is Nothing) Then
                Me.GetPlandeCuentasSAPB1AllOperationCompleted = AddressOf Me.OnGetPlandeCuentasSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("GetPlandeCuentasSAPB1All", New Object(-1) {}, Me.GetPlandeCuentasSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPlandeCuentasSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPlandeCuentasSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPlandeCuentasSAPB1AllCompleted(Me, New GetPlandeCuentasSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request goes to SincronizarPlandeCuentaSAPB1All, with Datos as the only wrapped
        ''' child element of the request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarPlandeCuentaSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarPlandeCuentaSAPB1All(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarPlandeCuentaSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarPlandeCuentaSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarPlandeCuentaSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Forwards to InvokeAsync with the operation name and a one-element argument array. The
        ''' lazily set delegate routes the completion to
        ''' OnSincronizarPlandeCuentaSAPB1AllOperationCompleted.
        ''' </summary>
        Public Overloads Sub SincronizarPlandeCuentaSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarPlandeCuentaSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarPlandeCuentaSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarPlandeCuentaSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarPlandeCuentaSAPB1All", New Object() {Datos}, Me.SincronizarPlandeCuentaSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarPlandeCuentaSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarPlandeCuentaSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarPlandeCuentaSAPB1AllCompleted(Me, New SincronizarPlandeCuentaSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the GetMonedasSAPAll data. Like the other Get operations, it takes no arguments
        ''' and returns the service's answer as a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMonedasSAPAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMonedasSAPAll() As String
            Dim results() As Object = Me.Invoke("GetMonedasSAPAll", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetMonedasSAPAllAsync()
            Me.GetMonedasSAPAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' If the proxy is disposed or CancelAsync is called before the reply, the Completed event
        ''' reports Cancelled or Error instead of a result.
        ''' </summary>
        Public Overloads Sub GetMonedasSAPAllAsync(ByVal userState As Object)
            If (Me.GetMonedasSAPAllOperationCompleted Is Nothing) Then
                Me.GetMonedasSAPAllOperationCompleted = AddressOf Me.OnGetMonedasSAPAllOperationCompleted
            End If
            Me.InvokeAsync("GetMonedasSAPAll", New Object(-1) {}, Me.GetMonedasSAPAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMonedasSAPAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMonedasSAPAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMonedasSAPAllCompleted(Me, New GetMonedasSAPAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Datos to SincronizarMonedasSAPB1All. The returned string is the only result the
        ''' service reports for this sync.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarMonedasSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarMonedasSAPB1All(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarMonedasSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarMonedasSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarMonedasSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub SincronizarMonedasSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarMonedasSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarMonedasSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarMonedasSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarMonedasSAPB1All", New Object() {Datos}, Me.SincronizarMonedasSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarMonedasSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarMonedasSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarMonedasSAPB1AllCompleted(Me, New SincronizarMonedasSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads the GetSeriesSAPB1All data with an empty argument array, which produces an empty
        ''' wrapped request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSeriesSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSeriesSAPB1All() As String
            Dim results() As Object = Me.Invoke("GetSeriesSAPB1All", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetSeriesSAPB1AllAsync()
            Me.GetSeriesSAPB1AllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetSeriesSAPB1AllAsync(ByVal userState As Object)
            If (Me.GetSeriesSAPB1AllOperationCompleted Is Nothing) Then
                Me.GetSeriesSAPB1AllOperationCompleted = AddressOf Me.OnGetSeriesSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("GetSeriesSAPB1All", New Object(-1) {}, Me.GetSeriesSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each GetSeriesSAPB1AllAsync call, and the handler's UserState tells which
        ''' call finished.
        ''' </summary>
        Private Sub OnGetSeriesSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSeriesSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSeriesSAPB1AllCompleted(Me, New GetSeriesSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Datos to SincronizarSeriesSAPB1All and blocks until the service replies or the
        ''' request times out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarSeriesSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarSeriesSAPB1All(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarSeriesSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarSeriesSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarSeriesSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub SincronizarSeriesSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarSeriesSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarSeriesSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarSeriesSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarSeriesSAPB1All", New Object() {Datos}, Me.SincronizarSeriesSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarSeriesSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarSeriesSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarSeriesSAPB1AllCompleted(Me, New SincronizarSeriesSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action and method name GetRetencionesSAPB1 have no All suffix, unlike their sync
        ''' counterpart SincronizarRetencionesSAPB1All. Each string matches only its own method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetRetencionesSAPB1", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRetencionesSAPB1() As String
            Dim results() As Object = Me.Invoke("GetRetencionesSAPB1", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetRetencionesSAPB1Async()
            Me.GetRetencionesSAPB1Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the GetRetencionesSAPB1 request in the background. The method name string passed
        ''' to InvokeAsync must match the blocking function for the base class to find its SOAP
        ''' settings.
        ''' </summary>
        Public Overloads Sub GetRetencionesSAPB1Async(ByVal userState As Object)
            If (Me.GetRetencionesSAPB1OperationCompleted Is Nothing) Then
                Me.GetRetencionesSAPB1OperationCompleted = AddressOf Me.OnGetRetencionesSAPB1OperationCompleted
            End If
            Me.InvokeAsync("GetRetencionesSAPB1", New Object(-1) {}, Me.GetRetencionesSAPB1OperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRetencionesSAPB1OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetRetencionesSAPB1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetRetencionesSAPB1Completed(Me, New GetRetencionesSAPB1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Datos to SincronizarRetencionesSAPB1All and returns the reply string from
        ''' results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarRetencionesSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarRetencionesSAPB1All(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("SincronizarRetencionesSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarRetencionesSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarRetencionesSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same lazy delegate setup and userState handling as the other async sync calls,
        ''' reporting through SincronizarRetencionesSAPB1AllCompleted.
        ''' </summary>
        Public Overloads Sub SincronizarRetencionesSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarRetencionesSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarRetencionesSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarRetencionesSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("SincronizarRetencionesSAPB1All", New Object() {Datos}, Me.SincronizarRetencionesSAPB1AllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Last completion callback in this set. It raises SincronizarRetencionesSAPB1AllCompleted
        ''' only when a handler is attached.
        ''' </summary>
        Private Sub OnSincronizarRetencionesSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarRetencionesSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarRetencionesSAPB1AllCompleted(Me, New SincronizarRetencionesSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
