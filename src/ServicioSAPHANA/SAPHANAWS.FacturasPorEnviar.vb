' Wraps a set of remote SOAP operations as client methods on a SoapHttpClientProtocol subclass.
' Every operation has a blocking function that passes its arguments to the base class's Invoke and
' casts the first returned element to String or DataSet. It also has a pair of Async overloads
' that hand the same arguments to InvokeAsync. The short Async overload forwards Nothing as
' userState to the long one, which lazily caches a SendOrPostCallback aimed at a private
' completion handler. That handler unwraps the InvokeCompletedEventArgs and raises the operation's
' Completed event only when a handler is attached.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPHANA
    
    Partial Public Class SAPHANAWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarBarrasSAPB1AllIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarBarrasSAPB1AllIntegrador(ByVal Datos As System.Data.DataSet) As String
            ' Invoke serializes Datos into the request body and blocks until the response arrives.
            ' The string must equal this function's name exactly, because the base class looks up
            ' the calling method by that name to read its SOAP action and namespaces. A SOAP fault
            ' comes out of this call as a SoapException, and a transport failure as a
            ' WebException. The DataSet is written as XML, so its schema and rows travel in the
            ' request.
            Dim results() As Object = Me.Invoke("SincronizarBarrasSAPB1AllIntegrador", New Object() {Datos})
            ' results holds the operation's return value at index 0. Out parameters would follow
            ' it, and this operation has none. CType yields Nothing when the service sends back no
            ' value, and throws InvalidCastException if the element is not a String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarBarrasSAPB1AllIntegradorAsync(ByVal Datos As System.Data.DataSet)
            ' Passing Nothing as userState means a handler of the Completed event cannot tell
            ' overlapping calls made through this overload apart. The base class tracks pending
            ' calls by their state token, so a second call with the same token is refused while
            ' the first is still outstanding.
            Me.SincronizarBarrasSAPB1AllIntegradorAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SincronizarBarrasSAPB1AllIntegradorAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' The callback field stays Nothing until the first asynchronous call fills it. Later
            ' calls then reuse the same delegate instead of building a new one each time.
            If (Me.SincronizarBarrasSAPB1AllIntegradorOperationCompleted Is Nothing) Then
                ' AddressOf wraps the private handler in the SendOrPostCallback that the base
                ' class invokes on completion. The base class posts it through the synchronization
                ' context captured when InvokeAsync was called, so in a UI application the handler
                ' runs on the thread that started the call.
                Me.SincronizarBarrasSAPB1AllIntegradorOperationCompleted = AddressOf Me.OnSincronizarBarrasSAPB1AllIntegradorOperationCompleted
            End If
            ' InvokeAsync returns at once and sends the same one-element argument array that the
            ' blocking call uses. userState is stored with the pending call. It comes back as
            ' UserState in the completion arguments, and it is the token the base class's
            ' CancelAsync takes to cancel this call.
            Me.InvokeAsync("SincronizarBarrasSAPB1AllIntegrador", New Object() {Datos}, Me.SincronizarBarrasSAPB1AllIntegradorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is typed Object only because it must match the SendOrPostCallback signature. It
        ''' carries the completion data the base class produced for this call.
        ''' </summary>
        Private Sub OnSincronizarBarrasSAPB1AllIntegradorOperationCompleted(ByVal arg As Object)
            ' SincronizarBarrasSAPB1AllIntegradorCompletedEvent is the hidden field Visual Basic
            ' keeps behind the SincronizarBarrasSAPB1AllIntegradorCompleted event. It is Nothing
            ' when no handler is attached, and in that case the result, including any error, is
            ' dropped with no notice.
            If (Not (Me.SincronizarBarrasSAPB1AllIntegradorCompletedEvent) Is Nothing) Then
                ' The base class always hands this callback an InvokeCompletedEventArgs, so this
                ' cast matches what InvokeAsync delivers.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed in that order to the
                ' operation-specific args object. Handlers should look at Error and Cancelled
                ' before trusting the result.
                RaiseEvent SincronizarBarrasSAPB1AllIntegradorCompleted(Me, New SincronizarBarrasSAPB1AllIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateBarCodeSapArticuloIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateBarCodeSapArticuloIntegrador(ByVal CodArticulo As String, ByVal CodBarra As String, ByVal UoMCode As String) As String
            ' Invoke matches array entries to the method's parameters by position, not by name.
            ' Take CodArticulo "A100", CodBarra "123" and UoMCode "UND": swapping the first two
            ' entries would send "123" inside the CodArticulo element. The array order must
            ' therefore follow the signature.
            Dim results() As Object = Me.Invoke("UpdateBarCodeSapArticuloIntegrador", New Object() {CodArticulo, CodBarra, UoMCode})
            ' The service's text reply is returned as is. Any meaning of the text is left to the
            ' caller.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateBarCodeSapArticuloIntegradorAsync(ByVal CodArticulo As String, ByVal CodBarra As String, ByVal UoMCode As String)
            Me.UpdateBarCodeSapArticuloIntegradorAsync(CodArticulo, CodBarra, UoMCode, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateBarCodeSapArticuloIntegradorAsync(ByVal CodArticulo As String, ByVal CodBarra As String, ByVal UoMCode As String, ByVal userState As Object)
            ' If two threads both see Nothing here, both assign a delegate. That causes no harm,
            ' because either delegate targets the same handler.
            If (Me.UpdateBarCodeSapArticuloIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateBarCodeSapArticuloIntegradorOperationCompleted = AddressOf Me.OnUpdateBarCodeSapArticuloIntegradorOperationCompleted
            End If
            ' A new argument array is built for every call. Changing the caller's variables after
            ' this line does not alter the request already queued.
            Me.InvokeAsync("UpdateBarCodeSapArticuloIntegrador", New Object() {CodArticulo, CodBarra, UoMCode}, Me.UpdateBarCodeSapArticuloIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateBarCodeSapArticuloIntegradorOperationCompleted(ByVal arg As Object)
            ' Not applies to the whole Is test here, because Is binds more tightly than Not. The
            ' condition therefore reads "the event has a handler".
            If (Not (Me.UpdateBarCodeSapArticuloIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler attached after the call completes never sees this result. Subscribe
                ' before calling UpdateBarCodeSapArticuloIntegradorAsync.
                RaiseEvent UpdateBarCodeSapArticuloIntegradorCompleted(Me, New UpdateBarCodeSapArticuloIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateBarraArticulosBloqueados", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateBarraArticulosBloqueados(ByVal CodArticulo As String, ByVal CodBarra As String) As String
            ' Two strings go out, in this order, as the wrapped request's child elements for
            ' CodArticulo and CodBarra.
            Dim results() As Object = Me.Invoke("UpdateBarraArticulosBloqueados", New Object() {CodArticulo, CodBarra})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateBarraArticulosBloqueadosAsync(ByVal CodArticulo As String, ByVal CodBarra As String)
            ' This is the same forwarding as the other short overloads: userState is Nothing, so
            ' only one such call can be pending at a time.
            Me.UpdateBarraArticulosBloqueadosAsync(CodArticulo, CodBarra, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateBarraArticulosBloqueadosAsync(ByVal CodArticulo As String, ByVal CodBarra As String, ByVal userState As Object)
            If (Me.UpdateBarraArticulosBloqueadosOperationCompleted Is Nothing) Then
                Me.UpdateBarraArticulosBloqueadosOperationCompleted = AddressOf Me.OnUpdateBarraArticulosBloqueadosOperationCompleted
            End If
            ' The callback passed here is the cached field, so repeated calls share one delegate
            ' instance.
            Me.InvokeAsync("UpdateBarraArticulosBloqueados", New Object() {CodArticulo, CodBarra}, Me.UpdateBarraArticulosBloqueadosOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateBarraArticulosBloqueadosOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the completed call's result and any exception are discarded here
            ' rather than raised.
            If (Not (Me.UpdateBarraArticulosBloqueadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateBarraArticulosBloqueadosCompleted(Me, New UpdateBarraArticulosBloqueadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteBarCodeSapArticuloIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteBarCodeSapArticuloIntegrador(ByVal CodArticulo As String, ByVal CodBarra As String) As String
            ' A blocking call: the calling thread waits for the whole round trip. Avoid it on a UI
            ' thread and use DeleteBarCodeSapArticuloIntegradorAsync there instead.
            Dim results() As Object = Me.Invoke("DeleteBarCodeSapArticuloIntegrador", New Object() {CodArticulo, CodBarra})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteBarCodeSapArticuloIntegradorAsync(ByVal CodArticulo As String, ByVal CodBarra As String)
            Me.DeleteBarCodeSapArticuloIntegradorAsync(CodArticulo, CodBarra, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteBarCodeSapArticuloIntegradorAsync(ByVal CodArticulo As String, ByVal CodBarra As String, ByVal userState As Object)
            ' Creating the delegate lazily means a client that only makes blocking calls never
            ' allocates it.
            If (Me.DeleteBarCodeSapArticuloIntegradorOperationCompleted Is Nothing) Then
                Me.DeleteBarCodeSapArticuloIntegradorOperationCompleted = AddressOf Me.OnDeleteBarCodeSapArticuloIntegradorOperationCompleted
            End If
            Me.InvokeAsync("DeleteBarCodeSapArticuloIntegrador", New Object() {CodArticulo, CodBarra}, Me.DeleteBarCodeSapArticuloIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteBarCodeSapArticuloIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteBarCodeSapArticuloIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event fires on the context captured at InvokeAsync time, so handlers can
                ' touch UI state when the call began on a UI thread.
                RaiseEvent DeleteBarCodeSapArticuloIntegradorCompleted(Me, New DeleteBarCodeSapArticuloIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificaDocumentosCompletosPorEnviarASAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificaDocumentosCompletosPorEnviarASAP(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal Tipo As String) As System.Data.DataSet
            ' Four strings are sent positionally as CodCaja, CodApertura, IdSucursal and Tipo.
            ' Swapping any two in the array would swap their values on the wire, because the
            ' element names come from the signature.
            Dim results() As Object = Me.Invoke("GetVerificaDocumentosCompletosPorEnviarASAP", New Object() {CodCaja, CodApertura, IdSucursal, Tipo})
            ' The DataSet is rebuilt from the response XML, with tables following the schema the
            ' server sent. The caller gets a new object, or Nothing if the service returned no
            ' DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerificaDocumentosCompletosPorEnviarASAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal Tipo As String)
            Me.GetVerificaDocumentosCompletosPorEnviarASAPAsync(CodCaja, CodApertura, IdSucursal, Tipo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerificaDocumentosCompletosPorEnviarASAPAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal Tipo As String, ByVal userState As Object)
            If (Me.GetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted Is Nothing) Then
                Me.GetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted = AddressOf Me.OnGetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted
            End If
            ' Only userState differs between overlapping calls. Pass a distinct object per call to
            ' run several at once.
            Me.InvokeAsync("GetVerificaDocumentosCompletosPorEnviarASAP", New Object() {CodCaja, CodApertura, IdSucursal, Tipo}, Me.GetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerificaDocumentosCompletosPorEnviarASAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The args object is created only when a handler exists, so an unobserved call
                ' allocates nothing here.
                RaiseEvent GetVerificaDocumentosCompletosPorEnviarASAPCompleted(Me, New GetVerificaDocumentosCompletosPorEnviarASAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloConsultaEntradaASAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloConsultaEntradaASAP(ByVal CodigoBarra As String) As System.Data.DataSet
            ' A single barcode string is the whole request. An empty string is sent as an empty
            ' element rather than being rejected here.
            Dim results() As Object = Me.Invoke("GetArticuloConsultaEntradaASAP", New Object() {CodigoBarra})
            ' The result is a DataSet, not a single record. Callers must check its tables and rows
            ' to learn whether anything matched.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticuloConsultaEntradaASAPAsync(ByVal CodigoBarra As String)
            Me.GetArticuloConsultaEntradaASAPAsync(CodigoBarra, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticuloConsultaEntradaASAPAsync(ByVal CodigoBarra As String, ByVal userState As Object)
            If (Me.GetArticuloConsultaEntradaASAPOperationCompleted Is Nothing) Then
                Me.GetArticuloConsultaEntradaASAPOperationCompleted = AddressOf Me.OnGetArticuloConsultaEntradaASAPOperationCompleted
            End If
            ' The one-element array mirrors the blocking call, so both paths send identical
            ' requests.
            Me.InvokeAsync("GetArticuloConsultaEntradaASAP", New Object() {CodigoBarra}, Me.GetArticuloConsultaEntradaASAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloConsultaEntradaASAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticuloConsultaEntradaASAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with the other handlers, Error is passed along rather than thrown. A failed
                ' lookup only shows up inside the event arguments.
                RaiseEvent GetArticuloConsultaEntradaASAPCompleted(Me, New GetArticuloConsultaEntradaASAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoFacturasPorEnviarSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasPorEnviarSAP() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, since Visual Basic takes the upper bound
            ' and -1 means no elements. The request therefore carries an empty wrapper element.
            Dim results() As Object = Me.Invoke("GetListadoFacturasPorEnviarSAP", New Object(-1) {})
            ' Here the whole request comes down to the operation name, with no filter passed from
            ' this side.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasPorEnviarSAPAsync()
            Me.GetListadoFacturasPorEnviarSAPAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasPorEnviarSAPAsync(ByVal userState As Object)
            If (Me.GetListadoFacturasPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoFacturasPorEnviarSAPOperationCompleted
            End If
            ' The same empty array is used here, so the async and blocking forms of this call send
            ' the same request.
            Me.InvokeAsync("GetListadoFacturasPorEnviarSAP", New Object(-1) {}, Me.GetListadoFacturasPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoFacturasPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raised args hold the DataSet in Results when the call succeeds.
                RaiseEvent GetListadoFacturasPorEnviarSAPCompleted(Me, New GetListadoFacturasPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoFacturasPorEnviarSAPLine", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasPorEnviarSAPLine(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' This variant takes the CodCaja, CodApertura and IdSucursal triple that several other
            ' operations here also use to pick out one set of records.
            Dim results() As Object = Me.Invoke("GetListadoFacturasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal})
            ' A DataSet comes back in the same way as from GetListadoFacturasPorEnviarSAP, but for
            ' the three given values.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetListadoFacturasPorEnviarSAPLineAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetListadoFacturasPorEnviarSAPLineOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasPorEnviarSAPLineOperationCompleted = AddressOf Me.OnGetListadoFacturasPorEnviarSAPLineOperationCompleted
            End If
            ' The three values are sent in the same order as in the blocking
            ' GetListadoFacturasPorEnviarSAPLine call.
            Me.InvokeAsync("GetListadoFacturasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal}, Me.GetListadoFacturasPorEnviarSAPLineOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoFacturasPorEnviarSAPLineOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasPorEnviarSAPLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoFacturasPorEnviarSAPLineCompleted(Me, New GetListadoFacturasPorEnviarSAPLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosFacturasPorEnviarSAPLine", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosFacturasPorEnviarSAPLine(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' This call takes the same three arguments, in the same order, as
            ' GetListadoFacturasPorEnviarSAPLine, but the operation name differs, so a different
            ' SOAP action is sent.
            Dim results() As Object = Me.Invoke("GetArticulosFacturasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal})
            ' Nothing is returned unchanged if the response holds no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticulosFacturasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetArticulosFacturasPorEnviarSAPLineAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosFacturasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetArticulosFacturasPorEnviarSAPLineOperationCompleted Is Nothing) Then
                Me.GetArticulosFacturasPorEnviarSAPLineOperationCompleted = AddressOf Me.OnGetArticulosFacturasPorEnviarSAPLineOperationCompleted
            End If
            Me.InvokeAsync("GetArticulosFacturasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal}, Me.GetArticulosFacturasPorEnviarSAPLineOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosFacturasPorEnviarSAPLineOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosFacturasPorEnviarSAPLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticulosFacturasPorEnviarSAPLineCompleted(Me, New GetArticulosFacturasPorEnviarSAPLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNumEntradaArticulosFacturasPorEnviarSAPLine", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNumEntradaArticulosFacturasPorEnviarSAPLine(ByVal Caja As String, ByVal Apertura As String, ByVal IdSucursal As String, ByVal NumEntrada As String) As String
            ' The parameters here are named Caja and Apertura rather than CodCaja and CodApertura.
            ' The request elements take these names, so they must match what the service expects.
            ' NumEntrada goes out last.
            Dim results() As Object = Me.Invoke("UpdateNumEntradaArticulosFacturasPorEnviarSAPLine", New Object() {Caja, Apertura, IdSucursal, NumEntrada})
            ' The String reply is the only sign of how the update went when no SoapException is
            ' thrown.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateNumEntradaArticulosFacturasPorEnviarSAPLineAsync(ByVal Caja As String, ByVal Apertura As String, ByVal IdSucursal As String, ByVal NumEntrada As String)
            Me.UpdateNumEntradaArticulosFacturasPorEnviarSAPLineAsync(Caja, Apertura, IdSucursal, NumEntrada, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateNumEntradaArticulosFacturasPorEnviarSAPLineAsync(ByVal Caja As String, ByVal Apertura As String, ByVal IdSucursal As String, ByVal NumEntrada As String, ByVal userState As Object)
            If (Me.UpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted Is Nothing) Then
                Me.UpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted = AddressOf Me.OnUpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted
            End If
            ' The argument order here matches the blocking
            ' UpdateNumEntradaArticulosFacturasPorEnviarSAPLine call: Caja, Apertura, IdSucursal,
            ' NumEntrada.
            Me.InvokeAsync("UpdateNumEntradaArticulosFacturasPorEnviarSAPLine", New Object() {Caja, Apertura, IdSucursal, NumEntrada}, Me.UpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompleted(Me, New UpdateNumEntradaArticulosFacturasPorEnviarSAPLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateFacturaEnviadoASAPIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaEnviadoASAPIntegrador(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' The same three-value key as the Line queries is sent, but the reply is a String
            ' rather than a DataSet.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateFacturaEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateFacturaEnviadoASAPIntegradorAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFacturaEnviadoASAPIntegradorAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.UpdateFacturaEnviadoASAPIntegradorOperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoASAPIntegradorOperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoASAPIntegradorOperationCompleted
            End If
            ' Calling this twice with the same non-Nothing userState while the first call is
            ' pending is refused by the base class.
            Me.InvokeAsync("UpdateFacturaEnviadoASAPIntegrador", New Object() {CodCaja, CodApertura, IdSucursal}, Me.UpdateFacturaEnviadoASAPIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFacturaEnviadoASAPIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFacturaEnviadoASAPIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFacturaEnviadoASAPIntegradorCompleted(Me, New UpdateFacturaEnviadoASAPIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCobrosPorEnviarSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCobrosPorEnviarSAP() As System.Data.DataSet
            ' This is another parameterless call, like GetListadoFacturasPorEnviarSAP, using the
            ' zero-length argument array.
            Dim results() As Object = Me.Invoke("GetListadoCobrosPorEnviarSAP", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoCobrosPorEnviarSAPAsync()
            Me.GetListadoCobrosPorEnviarSAPAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoCobrosPorEnviarSAPAsync(ByVal userState As Object)
            If (Me.GetListadoCobrosPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoCobrosPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoCobrosPorEnviarSAPOperationCompleted
            End If
            ' Both forms send the same empty argument array.
            Me.InvokeAsync("GetListadoCobrosPorEnviarSAP", New Object(-1) {}, Me.GetListadoCobrosPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoCobrosPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCobrosPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoCobrosPorEnviarSAPCompleted(Me, New GetListadoCobrosPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCobrosPorEnviarSAPLINE", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCobrosPorEnviarSAPLINE(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' The operation name ends in upper-case "LINE", unlike the other Line operations. The
            ' Invoke string must keep that exact spelling to match this method's name.
            Dim results() As Object = Me.Invoke("GetListadoCobrosPorEnviarSAPLINE", New Object() {CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoCobrosPorEnviarSAPLINEAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetListadoCobrosPorEnviarSAPLINEAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoCobrosPorEnviarSAPLINEAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetListadoCobrosPorEnviarSAPLINEOperationCompleted Is Nothing) Then
                Me.GetListadoCobrosPorEnviarSAPLINEOperationCompleted = AddressOf Me.OnGetListadoCobrosPorEnviarSAPLINEOperationCompleted
            End If
            ' The arguments are CodCaja, CodApertura and IdSucursal, in the same order as in the
            ' blocking form.
            Me.InvokeAsync("GetListadoCobrosPorEnviarSAPLINE", New Object() {CodCaja, CodApertura, IdSucursal}, Me.GetListadoCobrosPorEnviarSAPLINEOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoCobrosPorEnviarSAPLINEOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCobrosPorEnviarSAPLINECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet result reaches handlers only through the args' Results, and only
                ' when a handler is attached.
                RaiseEvent GetListadoCobrosPorEnviarSAPLINECompleted(Me, New GetListadoCobrosPorEnviarSAPLINECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
