' Issues SOAP calls through SoapHttpClientProtocol, one remote operation per group of members.
' Each group has a blocking function that passes its arguments to Invoke in declared order and
' casts the first result to DataSet or String, Async overloads that start InvokeAsync, and a
' private callback that raises the operation's Completed event. Each operation keeps its own
' callback delegate field, which is set on the first async call and reused after that. A
' completion is reported only if a handler is attached to that event when it arrives; otherwise
' the result and any error are dropped. Option Strict Off relaxes conversions, though each
' conversion here is an explicit CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K8
    
    Partial Public Class P2K8WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts GetNotaDebitoPorEnviarProfit without blocking. The operation takes no arguments,
        ''' so only the caller's userState travels with it. The userState comes back untouched in
        ''' the completion args, which lets overlapping calls be told apart.
        ''' </summary>
        Public Overloads Sub GetNotaDebitoPorEnviarProfitAsync(ByVal userState As Object)
            ' The delegate is created only on the first async call and then reused, so each later
            ' call on this instance reports through the same callback.
            If (Me.GetNotaDebitoPorEnviarProfitOperationCompleted Is Nothing) Then
                Me.GetNotaDebitoPorEnviarProfitOperationCompleted = AddressOf Me.OnGetNotaDebitoPorEnviarProfitOperationCompleted
            End If
            ' New Object(-1) {} is an array whose upper bound is -1, that is, zero elements. The
            ' request is sent as an empty wrapper with no parameters.
            Me.InvokeAsync("GetNotaDebitoPorEnviarProfit", New Object(-1) {}, Me.GetNotaDebitoPorEnviarProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes, whether the call succeeded, failed or was cancelled. A
        ''' failure arrives in invokeArgs.Error instead of being thrown here.
        ''' </summary>
        Private Sub OnGetNotaDebitoPorEnviarProfitOperationCompleted(ByVal arg As Object)
            ' GetNotaDebitoPorEnviarProfitCompletedEvent is the hidden backing field VB creates
            ' for the event. It is Nothing while no handler is attached, and in that case the
            ' completion, including any error, is discarded.
            If (Not (Me.GetNotaDebitoPorEnviarProfitCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs. This cast is what
                ' exposes Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array, the error, the cancel flag and the userState are
                ' forwarded into the operation's own event-args type, which is raised with this
                ' proxy as sender.
                RaiseEvent GetNotaDebitoPorEnviarProfitCompleted(Me, New GetNotaDebitoPorEnviarProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Calls GetTablasNotasDebitoByCodigoConsolidadoProfit2K8 and blocks the caller until the
        ''' reply arrives. With Literal use and Wrapped style, the request is one element named
        ''' after the operation, and each parameter name (NDocumento, CodCaja, CodApertura) becomes
        ''' a child element name. Renaming a parameter therefore changes what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablasNotasDebitoByCodigoConsolidadoProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasNotasDebitoByCodigoConsolidadoProfit2K8(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' The first Invoke argument must equal this method's own name, because Invoke uses it
            ' to find the SOAP attribute and parameter names. The three values are packed in
            ' declared order, and a SOAP fault surfaces as an exception from this line, not as a
            ' result.
            Dim results() As Object = Me.Invoke("GetTablasNotasDebitoByCodigoConsolidadoProfit2K8", New Object() {NDocumento, CodCaja, CodApertura})
            ' results(0) holds the return value. If the response carries no data set, CType of
            ' Nothing yields Nothing, so callers must check before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Same request with userState set to Nothing, for callers that don't need to match
        ''' completions to calls.
        ''' </summary>
        Public Overloads Sub GetTablasNotasDebitoByCodigoConsolidadoProfit2K8Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            ' Forwards the three strings unchanged to the four-argument overload below.
            Me.GetTablasNotasDebitoByCodigoConsolidadoProfit2K8Async(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same three arguments as the blocking version. The DataSet arrives only through
        ''' GetTablasNotasDebitoByCodigoConsolidadoProfit2K8Completed, never as a return value.
        ''' </summary>
        Public Overloads Sub GetTablasNotasDebitoByCodigoConsolidadoProfit2K8Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' The delegate field is filled on the first call only, so repeated calls do not
            ' allocate new delegates.
            If (Me.GetTablasNotasDebitoByCodigoConsolidadoProfit2K8OperationCompleted Is Nothing) Then
                Me.GetTablasNotasDebitoByCodigoConsolidadoProfit2K8OperationCompleted = AddressOf Me.OnGetTablasNotasDebitoByCodigoConsolidadoProfit2K8OperationCompleted
            End If
            ' The array order here must match the one in the blocking call, since both build the
            ' same wrapped request.
            Me.InvokeAsync("GetTablasNotasDebitoByCodigoConsolidadoProfit2K8", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetTablasNotasDebitoByCodigoConsolidadoProfit2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Nothing is raised unless a handler is attached. The DataSet stays inside Results until a
        ''' handler reads it from the event args.
        ''' </summary>
        Private Sub OnGetTablasNotasDebitoByCodigoConsolidadoProfit2K8OperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field, so completions that arrive with no subscriber are
            ' silently lost.
            If (Not (Me.GetTablasNotasDebitoByCodigoConsolidadoProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablasNotasDebitoByCodigoConsolidadoProfit2K8Completed(Me, New GetTablasNotasDebitoByCodigoConsolidadoProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call that sends NumNota, CodCaja, CodApertura and NumDocERP, in that order, and
        ''' returns the service's string reply. Under the wrapped literal style, these parameter
        ''' names are the XML element names the service reads.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNotaDebitoEnviadoASAPConsolidadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNotaDebitoEnviadoASAPConsolidadoProfit(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String) As String
            ' Four values fill four array slots. Swapping two of these String arguments would
            ' still compile and still send a well-formed request, but with each value under the
            ' wrong element name.
            Dim results() As Object = Me.Invoke("UpdateNotaDebitoEnviadoASAPConsolidadoProfit", New Object() {NumNota, CodCaja, CodApertura, NumDocERP})
            ' results(0) is the operation's return value. A reply with no string comes back as
            ' Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState to the five-argument overload.
        ''' </summary>
        Public Overloads Sub UpdateNotaDebitoEnviadoASAPConsolidadoProfitAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String)
            Me.UpdateNotaDebitoEnviadoASAPConsolidadoProfitAsync(NumNota, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        ''' <summary>
        ''' The first call binds OnUpdateNotaDebitoEnviadoASAPConsolidadoProfitOperationCompleted
        ''' into the delegate field, and the Is Nothing check keeps that binding to a single
        ''' assignment.
        ''' </summary>
        Public Overloads Sub UpdateNotaDebitoEnviadoASAPConsolidadoProfitAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As String, ByVal userState As Object)
            If (Me.UpdateNotaDebitoEnviadoASAPConsolidadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateNotaDebitoEnviadoASAPConsolidadoProfitOperationCompleted = AddressOf Me.OnUpdateNotaDebitoEnviadoASAPConsolidadoProfitOperationCompleted
            End If
            ' Starts the request and returns at once. The string reply is delivered later through
            ' UpdateNotaDebitoEnviadoASAPConsolidadoProfitCompleted.
            Me.InvokeAsync("UpdateNotaDebitoEnviadoASAPConsolidadoProfit", New Object() {NumNota, CodCaja, CodApertura, NumDocERP}, Me.UpdateNotaDebitoEnviadoASAPConsolidadoProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' A caller that needs to know the update failed must handle the event and inspect Error,
        ''' because no exception reaches the code that started the call.
        ''' </summary>
        Private Sub OnUpdateNotaDebitoEnviadoASAPConsolidadoProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNotaDebitoEnviadoASAPConsolidadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNotaDebitoEnviadoASAPConsolidadoProfitCompleted(Me, New UpdateNotaDebitoEnviadoASAPConsolidadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call with the same first three parameters as
        ''' UpdateNotaDebitoEnviadoASAPConsolidadoProfit. Its fourth value is LogErrorIntegrador
        ''' instead of NumDocERP, and the reply is a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorIntegradorNotaDebito", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegradorNotaDebito(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String) As String
            ' The array mirrors the parameter list. LogErrorIntegrador is sent as given, with no
            ' trimming or length check in the proxy.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegradorNotaDebito", New Object() {NumNota, CodCaja, CodApertura, LogErrorIntegrador})
            ' The reply string is returned as-is. The proxy interprets none of it, so any success
            ' or error convention lives in the caller.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Fills in Nothing for userState and defers to the full overload.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorNotaDebitoAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String)
            Me.UpdateLogErrorIntegradorNotaDebitoAsync(NumNota, CodCaja, CodApertura, LogErrorIntegrador, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the error-log update. The callback is shared by each call on this
        ''' instance, so a distinct userState is the only way to match a completion to the NumNota
        ''' that started it.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorNotaDebitoAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            If (Me.UpdateLogErrorIntegradorNotaDebitoOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorNotaDebitoOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorNotaDebitoOperationCompleted
            End If
            ' Sends the four strings by position. The argument order must agree with the blocking
            ' version's Invoke array.
            Me.InvokeAsync("UpdateLogErrorIntegradorNotaDebito", New Object() {NumNota, CodCaja, CodApertura, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorNotaDebitoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' With no subscriber on UpdateLogErrorIntegradorNotaDebitoCompleted, both the string reply
        ''' and any error are lost.
        ''' </summary>
        Private Sub OnUpdateLogErrorIntegradorNotaDebitoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateLogErrorIntegradorNotaDebitoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLogErrorIntegradorNotaDebitoCompleted(Me, New UpdateLogErrorIntegradorNotaDebitoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call whose arguments are three whole DataSets, each serialized as XML inside
        ''' the request. The reply is a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarNotaDebito2k8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarNotaDebito2k8(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' DatosFactura, DatosCliente and DatosConfiguracion are sent in that order. Passing
            ' them in another order would still type-check, because all three are DataSet.
            Dim results() As Object = Me.Invoke("ProfitIntegrarNotaDebito2k8", New Object() {DatosFactura, DatosCliente, DatosConfiguracion})
            ' The reply is cast from results(0); Nothing comes back if the response holds no
            ' string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Defaults userState to Nothing.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarNotaDebito2k8Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarNotaDebito2k8Async(DatosFactura, DatosCliente, DatosConfiguracion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the completion callback, then starts sending the three data sets without
        ''' blocking the caller.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarNotaDebito2k8Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitIntegrarNotaDebito2k8OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarNotaDebito2k8OperationCompleted = AddressOf Me.OnProfitIntegrarNotaDebito2k8OperationCompleted
            End If
            ' Returns immediately. The string reply comes only through
            ' ProfitIntegrarNotaDebito2k8Completed.
            Me.InvokeAsync("ProfitIntegrarNotaDebito2k8", New Object() {DatosFactura, DatosCliente, DatosConfiguracion}, Me.ProfitIntegrarNotaDebito2k8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ProfitIntegrarNotaDebito2k8Completed, with this proxy as sender, only when at
        ''' least one handler is attached.
        ''' </summary>
        Private Sub OnProfitIntegrarNotaDebito2k8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarNotaDebito2k8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitIntegrarNotaDebito2k8Completed(Me, New ProfitIntegrarNotaDebito2k8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking query with no parameters: the request body is just the empty wrapper element,
        ''' and the reply is read as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetBancos2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetBancos2K8() As System.Data.DataSet
            ' A zero-length argument array, matching the empty parameter list that Invoke finds on
            ' this method.
            Dim results() As Object = Me.Invoke("ProfitGetBancos2K8", New Object(-1) {})
            ' Nothing is returned when the service sends back no data set.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Parameterless async start with no userState.
        ''' </summary>
        Public Overloads Sub ProfitGetBancos2K8Async()
            Me.ProfitGetBancos2K8Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnProfitGetBancos2K8OperationCompleted once, then sends the same empty request as
        ''' ProfitGetBancos2K8.
        ''' </summary>
        Public Overloads Sub ProfitGetBancos2K8Async(ByVal userState As Object)
            If (Me.ProfitGetBancos2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetBancos2K8OperationCompleted = AddressOf Me.OnProfitGetBancos2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetBancos2K8", New Object(-1) {}, Me.ProfitGetBancos2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The DataSet reply is reachable only through the event args of
        ''' ProfitGetBancos2K8Completed.
        ''' </summary>
        Private Sub OnProfitGetBancos2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetBancos2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetBancos2K8Completed(Me, New ProfitGetBancos2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet as Datos and returns the service's string reply.
        ''' ProfitGetBancos2K8 returns the same type, so a set read from one can be passed to this
        ''' method without conversion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarBancos2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarBancos2K8(ByVal Datos As System.Data.DataSet) As String
            ' A one-element array, because the DataSet is the only argument.
            Dim results() As Object = Me.Invoke("ProfitSincronizarBancos2K8", New Object() {Datos})
            ' The string reply is cast from results(0); nothing here inspects it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the two-argument overload with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarBancos2K8Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarBancos2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the DataSet upload without blocking, reusing the lazily bound callback.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarBancos2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarBancos2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarBancos2K8OperationCompleted = AddressOf Me.OnProfitSincronizarBancos2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarBancos2K8", New Object() {Datos}, Me.ProfitSincronizarBancos2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ProfitSincronizarBancos2K8Completed only when it has subscribers; otherwise the
        ''' reply and any error are dropped.
        ''' </summary>
        Private Sub OnProfitSincronizarBancos2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarBancos2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarBancos2K8Completed(Me, New ProfitSincronizarBancos2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking, parameterless query with the same shape as ProfitGetBancos2K8. It returns a
        ''' DataSet, or Nothing if none is sent back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetCajas2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetCajas2K8() As System.Data.DataSet
            ' Sends an empty argument array, since the method declares no parameters.
            Dim results() As Object = Me.Invoke("ProfitGetCajas2K8", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the query with no userState.
        ''' </summary>
        Public Overloads Sub ProfitGetCajas2K8Async()
            Me.ProfitGetCajas2K8Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the callback on first use, then issues the same empty request asynchronously.
        ''' </summary>
        Public Overloads Sub ProfitGetCajas2K8Async(ByVal userState As Object)
            If (Me.ProfitGetCajas2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetCajas2K8OperationCompleted = AddressOf Me.OnProfitGetCajas2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetCajas2K8", New Object(-1) {}, Me.ProfitGetCajas2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completed ProfitGetCajas2K8 call to ProfitGetCajas2K8Completed subscribers,
        ''' if any.
        ''' </summary>
        Private Sub OnProfitGetCajas2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetCajas2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetCajas2K8Completed(Me, New ProfitGetCajas2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Upload counterpart of ProfitGetCajas2K8. It takes one DataSet and returns the service's
        ''' string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarCajas2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarCajas2K8(ByVal Datos As System.Data.DataSet) As String
            ' Datos is the sole value in the request wrapper.
            Dim results() As Object = Me.Invoke("ProfitSincronizarCajas2K8", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarCajas2K8Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarCajas2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds OnProfitSincronizarCajas2K8OperationCompleted, then starts the upload.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarCajas2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarCajas2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarCajas2K8OperationCompleted = AddressOf Me.OnProfitSincronizarCajas2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarCajas2K8", New Object() {Datos}, Me.ProfitSincronizarCajas2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Only subscribers of ProfitSincronizarCajas2K8Completed see the reply or any failure.
        ''' </summary>
        Private Sub OnProfitSincronizarCajas2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarCajas2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarCajas2K8Completed(Me, New ProfitSincronizarCajas2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking parameterless read, returning the DataSet from results(0), or Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetTarjetas2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetTarjetas2K8() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ProfitGetTarjetas2K8", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts ProfitGetTarjetas2K8 asynchronously with no userState.
        ''' </summary>
        Public Overloads Sub ProfitGetTarjetas2K8Async()
            Me.ProfitGetTarjetas2K8Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is set once per instance, and later calls reuse it.
        ''' </summary>
        Public Overloads Sub ProfitGetTarjetas2K8Async(ByVal userState As Object)
            If (Me.ProfitGetTarjetas2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetTarjetas2K8OperationCompleted = AddressOf Me.OnProfitGetTarjetas2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetTarjetas2K8", New Object(-1) {}, Me.ProfitGetTarjetas2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ProfitGetTarjetas2K8Completed only when a handler is attached.
        ''' </summary>
        Private Sub OnProfitGetTarjetas2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetTarjetas2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetTarjetas2K8Completed(Me, New ProfitGetTarjetas2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one DataSet and returns a string. It follows the same contract as the other
        ''' Sincronizar operations in this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarTarjetas2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarTarjetas2K8(ByVal Datos As System.Data.DataSet) As String
            ' The single DataSet argument is the only child of the request wrapper.
            Dim results() As Object = Me.Invoke("ProfitSincronizarTarjetas2K8", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Defaults userState to Nothing.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarTarjetas2K8Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarTarjetas2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the completion callback on first use and sends Datos without blocking.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarTarjetas2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarTarjetas2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarTarjetas2K8OperationCompleted = AddressOf Me.OnProfitSincronizarTarjetas2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarTarjetas2K8", New Object() {Datos}, Me.ProfitSincronizarTarjetas2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The reply and any error reach callers only through
        ''' ProfitSincronizarTarjetas2K8Completed.
        ''' </summary>
        Private Sub OnProfitSincronizarTarjetas2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarTarjetas2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarTarjetas2K8Completed(Me, New ProfitSincronizarTarjetas2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking query keyed by one string, CodTarjeta, which is sent as the single wrapped
        ''' element. The reply is a DataSet, or Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetDatosTarjeta2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetDatosTarjeta2K8(ByVal CodTarjeta As String) As System.Data.DataSet
            ' CodTarjeta is passed through unchanged; an empty or Nothing code is not checked
            ' here.
            Dim results() As Object = Me.Invoke("ProfitGetDatosTarjeta2K8", New Object() {CodTarjeta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards CodTarjeta with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub ProfitGetDatosTarjeta2K8Async(ByVal CodTarjeta As String)
            Me.ProfitGetDatosTarjeta2K8Async(CodTarjeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily binds the callback, then starts the keyed query without blocking.
        ''' </summary>
        Public Overloads Sub ProfitGetDatosTarjeta2K8Async(ByVal CodTarjeta As String, ByVal userState As Object)
            If (Me.ProfitGetDatosTarjeta2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetDatosTarjeta2K8OperationCompleted = AddressOf Me.OnProfitGetDatosTarjeta2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetDatosTarjeta2K8", New Object() {CodTarjeta}, Me.ProfitGetDatosTarjeta2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ProfitGetDatosTarjeta2K8Completed for subscribers, passing along the error and
        ''' cancel flags from the finished call.
        ''' </summary>
        Private Sub OnProfitGetDatosTarjeta2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetDatosTarjeta2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetDatosTarjeta2K8Completed(Me, New ProfitGetDatosTarjeta2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking parameterless query returning a DataSet, or Nothing when the reply holds none.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetCuentasBancos2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetCuentasBancos2K8() As System.Data.DataSet
            ' Sends an empty argument array to match the empty parameter list.
            Dim results() As Object = Me.Invoke("ProfitGetCuentasBancos2K8", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the query with no userState.
        ''' </summary>
        Public Overloads Sub ProfitGetCuentasBancos2K8Async()
            Me.ProfitGetCuentasBancos2K8Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds OnProfitGetCuentasBancos2K8OperationCompleted once, then issues the request
        ''' asynchronously.
        ''' </summary>
        Public Overloads Sub ProfitGetCuentasBancos2K8Async(ByVal userState As Object)
            If (Me.ProfitGetCuentasBancos2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetCuentasBancos2K8OperationCompleted = AddressOf Me.OnProfitGetCuentasBancos2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetCuentasBancos2K8", New Object(-1) {}, Me.ProfitGetCuentasBancos2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completions are reported only to handlers of ProfitGetCuentasBancos2K8Completed.
        ''' </summary>
        Private Sub OnProfitGetCuentasBancos2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetCuentasBancos2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetCuentasBancos2K8Completed(Me, New ProfitGetCuentasBancos2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one DataSet as Datos and returns the string reply. Its argument has the same type
        ''' as ProfitGetCuentasBancos2K8's result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarCuentasBancos2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarCuentasBancos2K8(ByVal Datos As System.Data.DataSet) As String
            ' A one-element array holding Datos.
            Dim results() As Object = Me.Invoke("ProfitSincronizarCuentasBancos2K8", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarCuentasBancos2K8Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarCuentasBancos2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sets the callback field on first use and starts the upload without blocking.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarCuentasBancos2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarCuentasBancos2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarCuentasBancos2K8OperationCompleted = AddressOf Me.OnProfitSincronizarCuentasBancos2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarCuentasBancos2K8", New Object() {Datos}, Me.ProfitSincronizarCuentasBancos2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a handler on ProfitSincronizarCuentasBancos2K8Completed, the reply and any error
        ''' are lost.
        ''' </summary>
        Private Sub OnProfitSincronizarCuentasBancos2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarCuentasBancos2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarCuentasBancos2K8Completed(Me, New ProfitSincronizarCuentasBancos2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking query filtered by one string, CodigoSucursal, which is sent as the single
        ''' wrapped element. The DataSet reply is cast from results(0).
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetAlmacenes2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetAlmacenes2K8(ByVal CodigoSucursal As String) As System.Data.DataSet
            ' CodigoSucursal is passed through unchanged, with no check for an empty value.
            Dim results() As Object = Me.Invoke("ProfitGetAlmacenes2K8", New Object() {CodigoSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates to the overload that takes a userState, passing Nothing.
        ''' </summary>
        Public Overloads Sub ProfitGetAlmacenes2K8Async(ByVal CodigoSucursal As String)
            Me.ProfitGetAlmacenes2K8Async(CodigoSucursal, Nothing)
        End Sub
        
    End Class
    
End Namespace
