' Wraps a remote SOAP service in client calls that send and receive DataSets and strings. Each
' remote operation has three parts. A blocking function calls Invoke and casts the first returned
' value. A pair of Async overloads starts the same call without blocking and lazily creates one
' callback delegate per operation. A private handler turns the library's InvokeCompletedEventArgs
' into an operation-specific event. The string passed to Invoke or InvokeAsync must match the name
' of the attributed blocking function, because the base class looks up the operation's wire
' mapping by that name.
Imports System.ComponentModel
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K8

    Partial Public Class P2K8WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Document/literal with Wrapped style puts the arguments inside one element named after
        ''' the operation. Each argument becomes a child element named after its parameter, so
        ''' renaming a parameter here changes the request the server receives. The first string is
        ''' sent as the SOAPAction header.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/GetParametrizacionIntegracion", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionIntegracion() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, since -1 is the upper bound, so the
            ' request carries no arguments. Invoke blocks until the response arrives. A SOAP fault
            ' or transport failure is thrown here as an exception instead of being returned.
            Dim results() As Object = Me.Invoke("GetParametrizacionIntegracion", New Object(-1) {})
            ' The return value is always element 0 of the array Invoke returns. If the response
            ' holds no DataSet, the cast yields Nothing, so callers must check before reading
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function

        ''' <summary>
        ''' Passing Nothing as the user state leaves the caller no token in the completed event to
        ''' tell this call apart from other pending calls to the same operation.
        ''' </summary>
        Public Overloads Sub GetParametrizacionIntegracionAsync()
            Me.GetParametrizacionIntegracionAsync(Nothing)
        End Sub

        Public Overloads Sub GetParametrizacionIntegracionAsync(ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and reused afterwards, so
            ' repeated calls do not allocate a new callback each time.
            If (Me.GetParametrizacionIntegracionOperationCompleted Is Nothing) Then
                Me.GetParametrizacionIntegracionOperationCompleted = AddressOf Me.OnGetParametrizacionIntegracionOperationCompleted
            End If
            ' This returns at once, and the result arrives later through
            ' OnGetParametrizacionIntegracionOperationCompleted. The userState value travels
            ' unchanged to the completed event's arguments.
            Me.InvokeAsync("GetParametrizacionIntegracion", New Object(-1) {}, Me.GetParametrizacionIntegracionOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' The base class calls this with an InvokeCompletedEventArgs, which the next lines cast
        ''' and unpack into the typed event.
        ''' </summary>
        Private Sub OnGetParametrizacionIntegracionOperationCompleted(ByVal arg As Object)
            ' The completion event's hidden backing field is Nothing when no handler is attached.
            ' In that case the result, any error and the cancelled flag are dropped without
            ' notice, so handlers must be attached before the Async call is made.
            If (Not (Me.GetParametrizacionIntegracionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A failed call
                ' therefore reaches the handler with Error set instead of throwing on the caller's
                ' thread.
                RaiseEvent GetParametrizacionIntegracionCompleted(Me, New GetParametrizacionIntegracionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The argument is sent as an element named Rif, matching the parameter name below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/GetClienteSelectRif", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetClienteSelectRif(ByVal Rif As String) As System.Data.DataSet
            ' The one-element array must follow the parameter order of GetClienteSelectRif,
            ' because Invoke maps array positions to the attributed method's parameters.
            Dim results() As Object = Me.Invoke("GetClienteSelectRif", New Object() {Rif})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetClienteSelectRifAsync(ByVal Rif As String)
            ' Uses the same four-argument path as every other overload, with no user state.
            Me.GetClienteSelectRifAsync(Rif, Nothing)
        End Sub

        Public Overloads Sub GetClienteSelectRifAsync(ByVal Rif As String, ByVal userState As Object)
            If (Me.GetClienteSelectRifOperationCompleted Is Nothing) Then
                Me.GetClienteSelectRifOperationCompleted = AddressOf Me.OnGetClienteSelectRifOperationCompleted
            End If
            ' The Rif value is copied into the argument array at call time, and the callback is
            ' the cached delegate set just above.
            Me.InvokeAsync("GetClienteSelectRif", New Object() {Rif}, Me.GetClienteSelectRifOperationCompleted, userState)
        End Sub

        Private Sub OnGetClienteSelectRifOperationCompleted(ByVal arg As Object)
            ' The same no-handler rule as the other completion handlers applies: without a
            ' subscriber the response is discarded.
            If (Not (Me.GetClienteSelectRifCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetClienteSelectRifCompleted(Me, New GetClienteSelectRifCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Both DataSets are serialized into the SOAP body as XML, so their schema and rows travel
        ''' with the request, and their size directly affects the message size.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/ProfitIntegrarCliente2K8", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarCliente2K8(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' Order matters: Datos goes first and DatosConfiguracion second, as in the signature.
            ' Swapping them would send each DataSet under the other's element.
            Dim results() As Object = Me.Invoke("ProfitIntegrarCliente2K8", New Object() {Datos, DatosConfiguracion})
            ' This operation returns a plain string instead of a DataSet. The string may be
            ' Nothing if the response element is empty.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ProfitIntegrarCliente2K8Async(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarCliente2K8Async(Datos, DatosConfiguracion, Nothing)
        End Sub

        Public Overloads Sub ProfitIntegrarCliente2K8Async(ByVal Datos As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitIntegrarCliente2K8OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarCliente2K8OperationCompleted = AddressOf Me.OnProfitIntegrarCliente2K8OperationCompleted
            End If
            ' Both DataSets are placed in the argument array as references. Changing them before
            ' the request is serialized could affect what gets sent.
            Me.InvokeAsync("ProfitIntegrarCliente2K8", New Object() {Datos, DatosConfiguracion}, Me.ProfitIntegrarCliente2K8OperationCompleted, userState)
        End Sub

        Private Sub OnProfitIntegrarCliente2K8OperationCompleted(ByVal arg As Object)
            ' Only subscribed handlers learn the outcome of the integration call.
            If (Not (Me.ProfitIntegrarCliente2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitIntegrarCliente2K8Completed(Me, New ProfitIntegrarCliente2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/GetFacturasPorEnviarProfit", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturasPorEnviarProfit() As System.Data.DataSet
            ' Takes no arguments, so the server alone decides which rows it returns.
            Dim results() As Object = Me.Invoke("GetFacturasPorEnviarProfit", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetFacturasPorEnviarProfitAsync()
            Me.GetFacturasPorEnviarProfitAsync(Nothing)
        End Sub

        Public Overloads Sub GetFacturasPorEnviarProfitAsync(ByVal userState As Object)
            If (Me.GetFacturasPorEnviarProfitOperationCompleted Is Nothing) Then
                Me.GetFacturasPorEnviarProfitOperationCompleted = AddressOf Me.OnGetFacturasPorEnviarProfitOperationCompleted
            End If
            ' Concurrent calls to this operation all share the single cached delegate and are told
            ' apart only by userState.
            Me.InvokeAsync("GetFacturasPorEnviarProfit", New Object(-1) {}, Me.GetFacturasPorEnviarProfitOperationCompleted, userState)
        End Sub

        Private Sub OnGetFacturasPorEnviarProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturasPorEnviarProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturasPorEnviarProfitCompleted(Me, New GetFacturasPorEnviarProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/GetFacturasPorEnviarProfitFiscal", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturasPorEnviarProfitFiscal() As System.Data.DataSet
            ' This is a separate remote operation from GetFacturasPorEnviarProfit, with its own
            ' SOAPAction and its own completion event. The two do not share results.
            Dim results() As Object = Me.Invoke("GetFacturasPorEnviarProfitFiscal", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetFacturasPorEnviarProfitFiscalAsync()
            Me.GetFacturasPorEnviarProfitFiscalAsync(Nothing)
        End Sub

        Public Overloads Sub GetFacturasPorEnviarProfitFiscalAsync(ByVal userState As Object)
            If (Me.GetFacturasPorEnviarProfitFiscalOperationCompleted Is Nothing) Then
                Me.GetFacturasPorEnviarProfitFiscalOperationCompleted = AddressOf Me.OnGetFacturasPorEnviarProfitFiscalOperationCompleted
            End If
            Me.InvokeAsync("GetFacturasPorEnviarProfitFiscal", New Object(-1) {}, Me.GetFacturasPorEnviarProfitFiscalOperationCompleted, userState)
        End Sub

        Private Sub OnGetFacturasPorEnviarProfitFiscalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturasPorEnviarProfitFiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturasPorEnviarProfitFiscalCompleted(Me, New GetFacturasPorEnviarProfitFiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/GetTablasFacturasByCodigoConsolidadoProfit2K8", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasFacturasByCodigoConsolidadoProfit2K8(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' Three strings are sent in the order NDocumento, CodCaja, CodApertura. For example,
            ' the values "100", "C1", "A7" arrive as three sibling elements in that order.
            Dim results() As Object = Me.Invoke("GetTablasFacturasByCodigoConsolidadoProfit2K8", New Object() {NDocumento, CodCaja, CodApertura})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetTablasFacturasByCodigoConsolidadoProfit2K8Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetTablasFacturasByCodigoConsolidadoProfit2K8Async(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub

        Public Overloads Sub GetTablasFacturasByCodigoConsolidadoProfit2K8Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.GetTablasFacturasByCodigoConsolidadoProfit2K8OperationCompleted Is Nothing) Then
                Me.GetTablasFacturasByCodigoConsolidadoProfit2K8OperationCompleted = AddressOf Me.OnGetTablasFacturasByCodigoConsolidadoProfit2K8OperationCompleted
            End If
            ' Starts the same three-argument request without blocking. The DataSet is delivered
            ' through GetTablasFacturasByCodigoConsolidadoProfit2K8Completed.
            Me.InvokeAsync("GetTablasFacturasByCodigoConsolidadoProfit2K8", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetTablasFacturasByCodigoConsolidadoProfit2K8OperationCompleted, userState)
        End Sub

        Private Sub OnGetTablasFacturasByCodigoConsolidadoProfit2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTablasFacturasByCodigoConsolidadoProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablasFacturasByCodigoConsolidadoProfit2K8Completed(Me, New GetTablasFacturasByCodigoConsolidadoProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/UpdateFacturaEnviadoASAPConsolidadoProfit", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaEnviadoASAPConsolidadoProfit(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' The four values identify the invoice row by number, register and opening, plus the
            ' NumDocERP value to record. The string reply is whatever the server returns for the
            ' update.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoASAPConsolidadoProfit", New Object() {NumFactura, CodCaja, CodApertura, NumDocERP})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub UpdateFacturaEnviadoASAPConsolidadoProfitAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            Me.UpdateFacturaEnviadoASAPConsolidadoProfitAsync(NumFactura, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub

        Public Overloads Sub UpdateFacturaEnviadoASAPConsolidadoProfitAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            If (Me.UpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted
            End If
            ' A failed update reaches the completed event as Error, not as an exception here, so
            ' callers using this overload must inspect the event args.
            Me.InvokeAsync("UpdateFacturaEnviadoASAPConsolidadoProfit", New Object() {NumFactura, CodCaja, CodApertura, NumDocERP}, Me.UpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFacturaEnviadoASAPConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFacturaEnviadoASAPConsolidadoProfitCompleted(Me, New UpdateFacturaEnviadoASAPConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/UpdateFacturaEnviadoASAPConsolidadoProfitFiscal", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaEnviadoASAPConsolidadoProfitFiscal(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' Same argument layout as UpdateFacturaEnviadoASAPConsolidadoProfit, but sent under a
            ' different SOAPAction. Calling the wrong one updates through the other server
            ' operation.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoASAPConsolidadoProfitFiscal", New Object() {NumFactura, CodCaja, CodApertura, NumDocERP})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub UpdateFacturaEnviadoASAPConsolidadoProfitFiscalAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            Me.UpdateFacturaEnviadoASAPConsolidadoProfitFiscalAsync(NumFactura, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub

        Public Overloads Sub UpdateFacturaEnviadoASAPConsolidadoProfitFiscalAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            If (Me.UpdateFacturaEnviadoASAPConsolidadoProfitFiscalOperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoASAPConsolidadoProfitFiscalOperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoASAPConsolidadoProfitFiscalOperationCompleted
            End If
            ' Uses its own cached delegate, separate from the non-Fiscal update, so the two
            ' completion events never cross.
            Me.InvokeAsync("UpdateFacturaEnviadoASAPConsolidadoProfitFiscal", New Object() {NumFactura, CodCaja, CodApertura, NumDocERP}, Me.UpdateFacturaEnviadoASAPConsolidadoProfitFiscalOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateFacturaEnviadoASAPConsolidadoProfitFiscalOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFacturaEnviadoASAPConsolidadoProfitFiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFacturaEnviadoASAPConsolidadoProfitFiscalCompleted(Me, New UpdateFacturaEnviadoASAPConsolidadoProfitFiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/UpdateLogErrorIntegrador", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegrador(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String) As String
            ' The fourth argument carries free text that the server stores against the invoice
            ' identified by the first three. The blocking call returns the server's string reply.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegrador", New Object() {NumFactura, CodCaja, CodApertura, LogErrorIntegrador})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub UpdateLogErrorIntegradorAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String)
            Me.UpdateLogErrorIntegradorAsync(NumFactura, CodCaja, CodApertura, LogErrorIntegrador, Nothing)
        End Sub

        Public Overloads Sub UpdateLogErrorIntegradorAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            If (Me.UpdateLogErrorIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorOperationCompleted
            End If
            ' The text in LogErrorIntegrador is sent as element content, and XML serialization
            ' escapes it, so markup characters in error messages are allowed.
            Me.InvokeAsync("UpdateLogErrorIntegrador", New Object() {NumFactura, CodCaja, CodApertura, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateLogErrorIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateLogErrorIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLogErrorIntegradorCompleted(Me, New UpdateLogErrorIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/ProfitIntegrarFactura2K8", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarFactura2K8(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' Three DataSets are sent in the fixed order DatosFactura, DatosCliente,
            ' DatosConfiguracion. All three are serialized into a single request.
            Dim results() As Object = Me.Invoke("ProfitIntegrarFactura2K8", New Object() {DatosFactura, DatosCliente, DatosConfiguracion})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub ProfitIntegrarFactura2K8Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarFactura2K8Async(DatosFactura, DatosCliente, DatosConfiguracion, Nothing)
        End Sub

        Public Overloads Sub ProfitIntegrarFactura2K8Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitIntegrarFactura2K8OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarFactura2K8OperationCompleted = AddressOf Me.OnProfitIntegrarFactura2K8OperationCompleted
            End If
            ' Starts the three-DataSet request in the background. The string reply reaches
            ' ProfitIntegrarFactura2K8Completed through the handler below.
            Me.InvokeAsync("ProfitIntegrarFactura2K8", New Object() {DatosFactura, DatosCliente, DatosConfiguracion}, Me.ProfitIntegrarFactura2K8OperationCompleted, userState)
        End Sub

        Private Sub OnProfitIntegrarFactura2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarFactura2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the raw Results array together with the error, cancelled
                ' flag and user state.
                RaiseEvent ProfitIntegrarFactura2K8Completed(Me, New ProfitIntegrarFactura2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/GetTablaCobrosHDRConsolidadoProfit", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablaCobrosHDRConsolidadoProfit() As System.Data.DataSet
            ' A parameterless request, like the other no-argument getters, built from an empty
            ' argument array.
            Dim results() As Object = Me.Invoke("GetTablaCobrosHDRConsolidadoProfit", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetTablaCobrosHDRConsolidadoProfitAsync()
            Me.GetTablaCobrosHDRConsolidadoProfitAsync(Nothing)
        End Sub

        Public Overloads Sub GetTablaCobrosHDRConsolidadoProfitAsync(ByVal userState As Object)
            If (Me.GetTablaCobrosHDRConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.GetTablaCobrosHDRConsolidadoProfitOperationCompleted = AddressOf Me.OnGetTablaCobrosHDRConsolidadoProfitOperationCompleted
            End If
            ' Returns immediately. The DataSet arrives only through the completion event, and only
            ' if a handler is attached.
            Me.InvokeAsync("GetTablaCobrosHDRConsolidadoProfit", New Object(-1) {}, Me.GetTablaCobrosHDRConsolidadoProfitOperationCompleted, userState)
        End Sub

        Private Sub OnGetTablaCobrosHDRConsolidadoProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTablaCobrosHDRConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablaCobrosHDRConsolidadoProfitCompleted(Me, New GetTablaCobrosHDRConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/GetTablaCobrosHDRConsolidadoProfitFiscal", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablaCobrosHDRConsolidadoProfitFiscal() As System.Data.DataSet
            ' A distinct server operation from the non-Fiscal variant, with its own action name
            ' and its own event.
            Dim results() As Object = Me.Invoke("GetTablaCobrosHDRConsolidadoProfitFiscal", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetTablaCobrosHDRConsolidadoProfitFiscalAsync()
            Me.GetTablaCobrosHDRConsolidadoProfitFiscalAsync(Nothing)
        End Sub

        Public Overloads Sub GetTablaCobrosHDRConsolidadoProfitFiscalAsync(ByVal userState As Object)
            If (Me.GetTablaCobrosHDRConsolidadoProfitFiscalOperationCompleted Is Nothing) Then
                Me.GetTablaCobrosHDRConsolidadoProfitFiscalOperationCompleted = AddressOf Me.OnGetTablaCobrosHDRConsolidadoProfitFiscalOperationCompleted
            End If
            ' Shares nothing with the non-Fiscal async path except the base class machinery.
            Me.InvokeAsync("GetTablaCobrosHDRConsolidadoProfitFiscal", New Object(-1) {}, Me.GetTablaCobrosHDRConsolidadoProfitFiscalOperationCompleted, userState)
        End Sub

        Private Sub OnGetTablaCobrosHDRConsolidadoProfitFiscalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTablaCobrosHDRConsolidadoProfitFiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablaCobrosHDRConsolidadoProfitFiscalCompleted(Me, New GetTablaCobrosHDRConsolidadoProfitFiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/GetTablaCobrosByCodigoConsolidadoProfit2K8", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablaCobrosByCodigoConsolidadoProfit2K8(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' Uses the same three-key layout as GetTablasFacturasByCodigoConsolidadoProfit2K8,
            ' sent to a different operation.
            Dim results() As Object = Me.Invoke("GetTablaCobrosByCodigoConsolidadoProfit2K8", New Object() {NDocumento, CodCaja, CodApertura})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetTablaCobrosByCodigoConsolidadoProfit2K8Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetTablaCobrosByCodigoConsolidadoProfit2K8Async(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub

        Public Overloads Sub GetTablaCobrosByCodigoConsolidadoProfit2K8Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.GetTablaCobrosByCodigoConsolidadoProfit2K8OperationCompleted Is Nothing) Then
                Me.GetTablaCobrosByCodigoConsolidadoProfit2K8OperationCompleted = AddressOf Me.OnGetTablaCobrosByCodigoConsolidadoProfit2K8OperationCompleted
            End If
            ' The array order NDocumento, CodCaja, CodApertura must stay in step with the blocking
            ' function's parameters.
            Me.InvokeAsync("GetTablaCobrosByCodigoConsolidadoProfit2K8", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetTablaCobrosByCodigoConsolidadoProfit2K8OperationCompleted, userState)
        End Sub

        Private Sub OnGetTablaCobrosByCodigoConsolidadoProfit2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTablaCobrosByCodigoConsolidadoProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablaCobrosByCodigoConsolidadoProfit2K8Completed(Me, New GetTablaCobrosByCodigoConsolidadoProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice-ws.example/GetTablasReciboCobroByNroCobroConsolidado", RequestNamespace:="http://www.backoffice-ws.example/", ResponseNamespace:="http://www.backoffice-ws.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasReciboCobroByNroCobroConsolidado(ByVal NroCobro As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' The first key here is NroCobro rather than NDocumento, and it is sent under that
            ' element name. The result is cast to a DataSet and may be Nothing.
            Dim results() As Object = Me.Invoke("GetTablasReciboCobroByNroCobroConsolidado", New Object() {NroCobro, CodCaja, CodApertura})
            Return CType(results(0),System.Data.DataSet)
        End Function

        Public Overloads Sub GetTablasReciboCobroByNroCobroConsolidadoAsync(ByVal NroCobro As String, ByVal CodCaja As String, ByVal CodApertura As String)
            ' Forwards to the four-argument overload with Nothing as the user state.
            Me.GetTablasReciboCobroByNroCobroConsolidadoAsync(NroCobro, CodCaja, CodApertura, Nothing)
        End Sub

    End Class

End Namespace
