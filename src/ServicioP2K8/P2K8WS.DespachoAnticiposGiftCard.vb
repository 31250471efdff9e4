' Client-side SOAP proxy members that fetch DataSets from a remote service and send back status
' updates, error logs and integration requests for invoices, anticipos, gift cards and debit
' notes. Each operation has a blocking method and a pair of async overloads. The blocking method
' hands its arguments, in signature order, to the inherited Invoke, which serializes them under
' the SOAP action named in the method's attribute and returns the response parts. Element 0 of
' those parts is the result. Each async pair funnels into one overload that lazily stores a
' per-operation completion delegate and starts InvokeAsync with the same method name and
' arguments. The outcome later reaches a private On...OperationCompleted handler, which repackages
' it into a typed event, so the method-name strings and the blocking method's attribute must stay
' in step.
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
        ''' Completion handler for the asynchronous GetFacturasPorEnviarDespachoERP call. The base
        ''' class calls it through the SendOrPostCallback stored for that operation, posted to the
        ''' synchronization context captured when InvokeAsync started, so event handlers normally
        ''' run on the starting thread's context, for example a UI thread.
        ''' </summary>
        Private Sub OnGetFacturasPorEnviarDespachoERPOperationCompleted(ByVal arg As Object)
            ' Checks the hidden backing field that Visual Basic creates for the event. With no
            ' subscribers the outcome is dropped silently, including any error, and nothing is
            ' thrown.
            If (Not (Me.GetFacturasPorEnviarDespachoERPCompletedEvent) Is Nothing) Then
                ' arg is the InvokeCompletedEventArgs that InvokeAsync hands to its callback; the
                ' cast is what exposes Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same response array whose element 0 the blocking call would
                ' return. The typed args carry it with the error, the cancellation flag and the
                ' caller's userState, so subscribers can tell concurrent calls apart.
                RaiseEvent GetFacturasPorEnviarDespachoERPCompleted(Me, New GetFacturasPorEnviarDespachoERPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped literal style makes the request body one element named after the operation, with
        ''' a child element per parameter named after that parameter. Renaming FactNum, or any
        ''' parameter below, therefore changes the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDatosFacturaProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosFacturaProfit(ByVal FactNum As Integer) As System.Data.DataSet
            ' Invoke finds this method by the given name, reads the attribute above for the action
            ' and namespaces, and serializes the array positionally against the parameter list.
            ' FactNum travels as an xs:int. A SOAP fault from the service surfaces here as an
            ' exception rather than as a return value.
            Dim results() As Object = Me.Invoke("GetDatosFacturaProfit", New Object() {FactNum})
            ' Element 0 holds the deserialized return value. If the response carries no DataSet,
            ' CType of Nothing gives Nothing, so callers should check for it before reading
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the call with Nothing as userState. Every completion raised from this overload
        ''' reports the same state, so handlers cannot tell two such calls apart by it.
        ''' </summary>
        Public Overloads Sub GetDatosFacturaProfitAsync(ByVal FactNum As Integer)
            Me.GetDatosFacturaProfitAsync(FactNum, Nothing)
        End Sub
        
        Public Overloads Sub GetDatosFacturaProfitAsync(ByVal FactNum As Integer, ByVal userState As Object)
            ' The delegate is created on first use and then reused by every later
            ' GetDatosFacturaProfit async call on this proxy instance.
            If (Me.GetDatosFacturaProfitOperationCompleted Is Nothing) Then
                Me.GetDatosFacturaProfitOperationCompleted = AddressOf Me.OnGetDatosFacturaProfitOperationCompleted
            End If
            ' InvokeAsync returns at once. It resolves the blocking GetDatosFacturaProfit method
            ' by this name, so that method's attribute also governs the async request. The result
            ' arrives later through OnGetDatosFacturaProfitOperationCompleted.
            Me.InvokeAsync("GetDatosFacturaProfit", New Object() {FactNum}, Me.GetDatosFacturaProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetDatosFacturaProfitCompleted only when someone has subscribed, passing the
        ''' response array through untouched.
        ''' </summary>
        Private Sub OnGetDatosFacturaProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDatosFacturaProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDatosFacturaProfitCompleted(Me, New GetDatosFacturaProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four string parameters under the wrapped literal contract: their names become the child
        ''' element names of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturaSerialConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturaSerialConsolidado(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String) As System.Data.DataSet
            ' Example: GetFacturaSerialConsolidado("100", "C1", "A1", "S1") sends NumFactura 100,
            ' CodCaja C1, CodApertura A1 and IDSucursal S1. All four are strings, so swapping two
            ' entries in this array would compile and send them under the wrong element names.
            Dim results() As Object = Me.Invoke("GetFacturaSerialConsolidado", New Object() {NumFactura, CodCaja, CodApertura, IDSucursal})
            ' Returns whatever DataSet the service built; this proxy does not check the tables or
            ' row counts.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetFacturaSerialConsolidadoAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String)
            Me.GetFacturaSerialConsolidadoAsync(NumFactura, CodCaja, CodApertura, IDSucursal, Nothing)
        End Sub
        
        Public Overloads Sub GetFacturaSerialConsolidadoAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal userState As Object)
            ' Only the first async call assigns the callback; later calls find it already set and
            ' skip the assignment.
            If (Me.GetFacturaSerialConsolidadoOperationCompleted Is Nothing) Then
                Me.GetFacturaSerialConsolidadoOperationCompleted = AddressOf Me.OnGetFacturaSerialConsolidadoOperationCompleted
            End If
            ' The array is serialized against the blocking method's signature, so it must keep the
            ' same order as the parameters of GetFacturaSerialConsolidado.
            Me.InvokeAsync("GetFacturaSerialConsolidado", New Object() {NumFactura, CodCaja, CodApertura, IDSucursal}, Me.GetFacturaSerialConsolidadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' When the remote call failed, invokeArgs.Error holds the exception, and it reaches
        ''' callers only through the event args.
        ''' </summary>
        Private Sub OnGetFacturaSerialConsolidadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturaSerialConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturaSerialConsolidadoCompleted(Me, New GetFacturaSerialConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the getters above, this operation returns a plain String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateFacturaDespachoEnviadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaDespachoEnviadoProfit(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDespachoERP As String) As String
            ' NumDespachoERP is sent as a String here, while UpdateAnticipoEnviadoProfit and
            ' UpdateGiftCardEnviadaProfit take their ERP document number as an Integer.
            Dim results() As Object = Me.Invoke("UpdateFacturaDespachoEnviadoProfit", New Object() {NumFactura, CodCaja, CodApertura, NumDespachoERP})
            ' The string's content is defined by the service; the proxy passes it through
            ' unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub UpdateFacturaDespachoEnviadoProfitAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDespachoERP As String)
            Me.UpdateFacturaDespachoEnviadoProfitAsync(NumFactura, CodCaja, CodApertura, NumDespachoERP, Nothing)
        End Sub
        
        Public Overloads Sub UpdateFacturaDespachoEnviadoProfitAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDespachoERP As String, ByVal userState As Object)
            ' Lazily binds this operation's own callback field, separate from those of the other
            ' operations.
            If (Me.UpdateFacturaDespachoEnviadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateFacturaDespachoEnviadoProfitOperationCompleted = AddressOf Me.OnUpdateFacturaDespachoEnviadoProfitOperationCompleted
            End If
            ' Argument order is NumFactura, CodCaja, CodApertura, NumDespachoERP, matching the
            ' blocking method.
            Me.InvokeAsync("UpdateFacturaDespachoEnviadoProfit", New Object() {NumFactura, CodCaja, CodApertura, NumDespachoERP}, Me.UpdateFacturaDespachoEnviadoProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Surfaces the returned String, error or cancellation through
        ''' UpdateFacturaDespachoEnviadoProfitCompleted.
        ''' </summary>
        Private Sub OnUpdateFacturaDespachoEnviadoProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFacturaDespachoEnviadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFacturaDespachoEnviadoProfitCompleted(Me, New UpdateFacturaDespachoEnviadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Each DataSet argument is serialized into the wrapped request body, so large tables
        ''' directly enlarge the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarNotaDespacho2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarNotaDespacho2K8(ByVal DatosFacturaProfit As System.Data.DataSet, ByVal DatosFacturaNORVALOR As System.Data.DataSet, ByVal DatosSeriales As System.Data.DataSet) As String
            ' Invoke blocks the calling thread until the response returns or the proxy's Timeout
            ' elapses; in the latter case an exception is thrown.
            Dim results() As Object = Me.Invoke("ProfitIntegrarNotaDespacho2K8", New Object() {DatosFacturaProfit, DatosFacturaNORVALOR, DatosSeriales})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the three-DataSet call with no userState.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarNotaDespacho2K8Async(ByVal DatosFacturaProfit As System.Data.DataSet, ByVal DatosFacturaNORVALOR As System.Data.DataSet, ByVal DatosSeriales As System.Data.DataSet)
            Me.ProfitIntegrarNotaDespacho2K8Async(DatosFacturaProfit, DatosFacturaNORVALOR, DatosSeriales, Nothing)
        End Sub
        
        Public Overloads Sub ProfitIntegrarNotaDespacho2K8Async(ByVal DatosFacturaProfit As System.Data.DataSet, ByVal DatosFacturaNORVALOR As System.Data.DataSet, ByVal DatosSeriales As System.Data.DataSet, ByVal userState As Object)
            ' This field is checked on every async call, but it is assigned only the first time.
            If (Me.ProfitIntegrarNotaDespacho2K8OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarNotaDespacho2K8OperationCompleted = AddressOf Me.OnProfitIntegrarNotaDespacho2K8OperationCompleted
            End If
            ' Same argument order as the synchronous call: DatosFacturaProfit,
            ' DatosFacturaNORVALOR, then DatosSeriales.
            Me.InvokeAsync("ProfitIntegrarNotaDespacho2K8", New Object() {DatosFacturaProfit, DatosFacturaNORVALOR, DatosSeriales}, Me.ProfitIntegrarNotaDespacho2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for ProfitIntegrarNotaDespacho2K8Async; its Results array wraps the
        ''' returned String.
        ''' </summary>
        Private Sub OnProfitIntegrarNotaDespacho2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarNotaDespacho2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitIntegrarNotaDespacho2K8Completed(Me, New ProfitIntegrarNotaDespacho2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters, so the wrapped request element is sent empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAnticiposHDRConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAnticiposHDRConsolidado() As System.Data.DataSet
            ' New Object(-1) {} has upper bound -1, which means zero elements. The array must be
            ' empty to match the parameterless signature that Invoke maps it against.
            Dim results() As Object = Me.Invoke("GetAnticiposHDRConsolidado", New Object(-1) {})
            ' Returns the response DataSet, or Nothing if none came back.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetAnticiposHDRConsolidadoAsync()
            Me.GetAnticiposHDRConsolidadoAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetAnticiposHDRConsolidadoAsync(ByVal userState As Object)
            ' Same lazy, once-per-instance binding of the completion delegate.
            If (Me.GetAnticiposHDRConsolidadoOperationCompleted Is Nothing) Then
                Me.GetAnticiposHDRConsolidadoOperationCompleted = AddressOf Me.OnGetAnticiposHDRConsolidadoOperationCompleted
            End If
            ' The same empty argument array as the blocking call; nothing else is sent.
            Me.InvokeAsync("GetAnticiposHDRConsolidado", New Object(-1) {}, Me.GetAnticiposHDRConsolidadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetAnticiposHDRConsolidadoCompleted with the response when subscribed.
        ''' </summary>
        Private Sub OnGetAnticiposHDRConsolidadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAnticiposHDRConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAnticiposHDRConsolidadoCompleted(Me, New GetAnticiposHDRConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same NroDoc, CodCaja, CodApertura trio, in the same order, as
        ''' GetAnticiposSelectRowConsolidado and UpdateLogErrorIntegradorAnticipo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateAnticipoEnviadoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateAnticipoEnviadoProfit(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As Integer) As String
            ' NumDocERP is boxed as an Integer and sent as xs:int. Because Option Strict is Off, a
            ' caller may pass a Long or a numeric string. A value outside Int32 range, for example
            ' 3000000000, then throws OverflowException at the call site, before any request is
            ' made.
            Dim results() As Object = Me.Invoke("UpdateAnticipoEnviadoProfit", New Object() {NroDoc, CodCaja, CodApertura, NumDocERP})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub UpdateAnticipoEnviadoProfitAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As Integer)
            Me.UpdateAnticipoEnviadoProfitAsync(NroDoc, CodCaja, CodApertura, NumDocERP, Nothing)
        End Sub
        
        Public Overloads Sub UpdateAnticipoEnviadoProfitAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NumDocERP As Integer, ByVal userState As Object)
            ' Per-operation callback, assigned lazily.
            If (Me.UpdateAnticipoEnviadoProfitOperationCompleted Is Nothing) Then
                Me.UpdateAnticipoEnviadoProfitOperationCompleted = AddressOf Me.OnUpdateAnticipoEnviadoProfitOperationCompleted
            End If
            ' The same four-element positional array as the blocking method, with the Integer
            ' last.
            Me.InvokeAsync("UpdateAnticipoEnviadoProfit", New Object() {NroDoc, CodCaja, CodApertura, NumDocERP}, Me.UpdateAnticipoEnviadoProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the String result, error or cancellation to UpdateAnticipoEnviadoProfitCompleted
        ''' subscribers.
        ''' </summary>
        Private Sub OnUpdateAnticipoEnviadoProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateAnticipoEnviadoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateAnticipoEnviadoProfitCompleted(Me, New UpdateAnticipoEnviadoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three string parameters whose names become the request's child elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAnticiposSelectRowConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAnticiposSelectRowConsolidado(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' Positional order is NroDoc, CodCaja, CodApertura; reordering the array would
            ' silently send values under the wrong names.
            Dim results() As Object = Me.Invoke("GetAnticiposSelectRowConsolidado", New Object() {NroDoc, CodCaja, CodApertura})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetAnticiposSelectRowConsolidadoAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetAnticiposSelectRowConsolidadoAsync(NroDoc, CodCaja, CodApertura, Nothing)
        End Sub
        
        Public Overloads Sub GetAnticiposSelectRowConsolidadoAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' Binds OnGetAnticiposSelectRowConsolidadoOperationCompleted the first time only.
            If (Me.GetAnticiposSelectRowConsolidadoOperationCompleted Is Nothing) Then
                Me.GetAnticiposSelectRowConsolidadoOperationCompleted = AddressOf Me.OnGetAnticiposSelectRowConsolidadoOperationCompleted
            End If
            ' Returns immediately; the DataSet arrives through the completion event.
            Me.InvokeAsync("GetAnticiposSelectRowConsolidado", New Object() {NroDoc, CodCaja, CodApertura}, Me.GetAnticiposSelectRowConsolidadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetAnticiposSelectRowConsolidadoCompleted only when a handler is attached.
        ''' </summary>
        Private Sub OnGetAnticiposSelectRowConsolidadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAnticiposSelectRowConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAnticiposSelectRowConsolidadoCompleted(Me, New GetAnticiposSelectRowConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' LogErrorIntegrador is sent as element text. XmlSerializer escapes characters such as
        ''' &lt; and &amp;, so error messages need no manual escaping before this call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorIntegradorAnticipo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegradorAnticipo(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String) As String
            ' Four strings in declaration order; the log text is last.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegradorAnticipo", New Object() {NroDoc, CodCaja, CodApertura, LogErrorIntegrador})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorAnticipoAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String)
            Me.UpdateLogErrorIntegradorAnticipoAsync(NroDoc, CodCaja, CodApertura, LogErrorIntegrador, Nothing)
        End Sub
        
        Public Overloads Sub UpdateLogErrorIntegradorAnticipoAsync(ByVal NroDoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            ' Lazily binds the completion delegate for this operation.
            If (Me.UpdateLogErrorIntegradorAnticipoOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorAnticipoOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorAnticipoOperationCompleted
            End If
            ' Same array as the blocking call, sent without waiting for the reply.
            Me.InvokeAsync("UpdateLogErrorIntegradorAnticipo", New Object() {NroDoc, CodCaja, CodApertura, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorAnticipoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Subscribers receive the returned String or the failure through
        ''' UpdateLogErrorIntegradorAnticipoCompleted.
        ''' </summary>
        Private Sub OnUpdateLogErrorIntegradorAnticipoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateLogErrorIntegradorAnticipoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLogErrorIntegradorAnticipoCompleted(Me, New UpdateLogErrorIntegradorAnticipoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Tipo is a plain string placed third, between DatosCliente and DatosConfiguracion; which
        ''' values it accepts is decided by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitIntegrarAdelanto2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitIntegrarAdelanto2K8(ByVal Datos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal Tipo As String, ByVal DatosConfiguracion As System.Data.DataSet) As String
            ' The array mixes three DataSets and a String. Because Invoke matches by position,
            ' Tipo must stay third.
            Dim results() As Object = Me.Invoke("ProfitIntegrarAdelanto2K8", New Object() {Datos, DatosCliente, Tipo, DatosConfiguracion})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ProfitIntegrarAdelanto2K8Async(ByVal Datos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal Tipo As String, ByVal DatosConfiguracion As System.Data.DataSet)
            Me.ProfitIntegrarAdelanto2K8Async(Datos, DatosCliente, Tipo, DatosConfiguracion, Nothing)
        End Sub
        
        Public Overloads Sub ProfitIntegrarAdelanto2K8Async(ByVal Datos As System.Data.DataSet, ByVal DatosCliente As System.Data.DataSet, ByVal Tipo As String, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            ' Binds OnProfitIntegrarAdelanto2K8OperationCompleted on first use.
            If (Me.ProfitIntegrarAdelanto2K8OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarAdelanto2K8OperationCompleted = AddressOf Me.OnProfitIntegrarAdelanto2K8OperationCompleted
            End If
            ' Serializes all three DataSets into the request; the call returns before the reply
            ' arrives.
            Me.InvokeAsync("ProfitIntegrarAdelanto2K8", New Object() {Datos, DatosCliente, Tipo, DatosConfiguracion}, Me.ProfitIntegrarAdelanto2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ProfitIntegrarAdelanto2K8Completed with the String result or error.
        ''' </summary>
        Private Sub OnProfitIntegrarAdelanto2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitIntegrarAdelanto2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitIntegrarAdelanto2K8Completed(Me, New ProfitIntegrarAdelanto2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The method name and the SOAP action both spell GetGitfCardSelect. Invoke looks the
        ''' method up by that exact string, so the spelling must match on the method, the action and
        ''' the literals below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGitfCardSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGitfCardSelect(ByVal CodTarjeta As String) As System.Data.DataSet
            ' The single CodTarjeta string forms the whole request body.
            Dim results() As Object = Me.Invoke("GetGitfCardSelect", New Object() {CodTarjeta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub GetGitfCardSelectAsync(ByVal CodTarjeta As String)
            Me.GetGitfCardSelectAsync(CodTarjeta, Nothing)
        End Sub
        
        Public Overloads Sub GetGitfCardSelectAsync(ByVal CodTarjeta As String, ByVal userState As Object)
            ' Lazily binds this operation's callback.
            If (Me.GetGitfCardSelectOperationCompleted Is Nothing) Then
                Me.GetGitfCardSelectOperationCompleted = AddressOf Me.OnGetGitfCardSelectOperationCompleted
            End If
            ' The name literal must match the blocking method's spelling for InvokeAsync to
            ' resolve it.
            Me.InvokeAsync("GetGitfCardSelect", New Object() {CodTarjeta}, Me.GetGitfCardSelectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetGitfCardSelectCompleted when subscribed.
        ''' </summary>
        Private Sub OnGetGitfCardSelectOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGitfCardSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGitfCardSelectCompleted(Me, New GetGitfCardSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless, like GetAnticiposHDRConsolidado.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGiftCardConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGiftCardConsolidado() As System.Data.DataSet
            ' An empty argument array matches the empty parameter list.
            Dim results() As Object = Me.Invoke("GetGiftCardConsolidado", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetGiftCardConsolidadoAsync()
            Me.GetGiftCardConsolidadoAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetGiftCardConsolidadoAsync(ByVal userState As Object)
            ' Binds the completion delegate once per proxy instance.
            If (Me.GetGiftCardConsolidadoOperationCompleted Is Nothing) Then
                Me.GetGiftCardConsolidadoOperationCompleted = AddressOf Me.OnGetGiftCardConsolidadoOperationCompleted
            End If
            ' Starts the parameterless request without blocking.
            Me.InvokeAsync("GetGiftCardConsolidado", New Object(-1) {}, Me.GetGiftCardConsolidadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the DataSet, error or cancellation through GetGiftCardConsolidadoCompleted.
        ''' </summary>
        Private Sub OnGetGiftCardConsolidadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGiftCardConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGiftCardConsolidadoCompleted(Me, New GetGiftCardConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only CodTarjeta and NumDocERP, without the CodCaja and CodApertura that the
        ''' anticipo updates require.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateGiftCardEnviadaProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateGiftCardEnviadaProfit(ByVal CodTarjeta As String, ByVal NumDocERP As Integer) As String
            ' NumDocERP has the same Integer range limit as in UpdateAnticipoEnviadoProfit:
            ' out-of-range Long values overflow at the call site.
            Dim results() As Object = Me.Invoke("UpdateGiftCardEnviadaProfit", New Object() {CodTarjeta, NumDocERP})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with no userState.
        ''' </summary>
        Public Overloads Sub UpdateGiftCardEnviadaProfitAsync(ByVal CodTarjeta As String, ByVal NumDocERP As Integer)
            Me.UpdateGiftCardEnviadaProfitAsync(CodTarjeta, NumDocERP, Nothing)
        End Sub
        
        Public Overloads Sub UpdateGiftCardEnviadaProfitAsync(ByVal CodTarjeta As String, ByVal NumDocERP As Integer, ByVal userState As Object)
            ' Lazily binds the callback for this operation.
            If (Me.UpdateGiftCardEnviadaProfitOperationCompleted Is Nothing) Then
                Me.UpdateGiftCardEnviadaProfitOperationCompleted = AddressOf Me.OnUpdateGiftCardEnviadaProfitOperationCompleted
            End If
            ' Two-element array: CodTarjeta, then NumDocERP.
            Me.InvokeAsync("UpdateGiftCardEnviadaProfit", New Object() {CodTarjeta, NumDocERP}, Me.UpdateGiftCardEnviadaProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateGiftCardEnviadaProfitCompleted with the String result when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnUpdateGiftCardEnviadaProfitOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateGiftCardEnviadaProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateGiftCardEnviadaProfitCompleted(Me, New UpdateGiftCardEnviadaProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Pairs CodTarjeta with the error text; the text is escaped by XmlSerializer like the
        ''' anticipo log.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorIntegradorGiftCard", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegradorGiftCard(ByVal CodTarjeta As String, ByVal LogErrorIntegrador As String) As String
            ' Positional order is CodTarjeta, then LogErrorIntegrador; both are strings, so
            ' swapping them would compile silently.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegradorGiftCard", New Object() {CodTarjeta, LogErrorIntegrador})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateLogErrorIntegradorGiftCardAsync(ByVal CodTarjeta As String, ByVal LogErrorIntegrador As String)
            Me.UpdateLogErrorIntegradorGiftCardAsync(CodTarjeta, LogErrorIntegrador, Nothing)
        End Sub
        
        Public Overloads Sub UpdateLogErrorIntegradorGiftCardAsync(ByVal CodTarjeta As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            ' First async call assigns the callback; later ones reuse it.
            If (Me.UpdateLogErrorIntegradorGiftCardOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorGiftCardOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorGiftCardOperationCompleted
            End If
            ' Returns at once; the result arrives through
            ' OnUpdateLogErrorIntegradorGiftCardOperationCompleted.
            Me.InvokeAsync("UpdateLogErrorIntegradorGiftCard", New Object() {CodTarjeta, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorGiftCardOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the outcome to UpdateLogErrorIntegradorGiftCardCompleted subscribers only if any
        ''' exist.
        ''' </summary>
        Private Sub OnUpdateLogErrorIntegradorGiftCardOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateLogErrorIntegradorGiftCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLogErrorIntegradorGiftCardCompleted(Me, New UpdateLogErrorIntegradorGiftCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaDebitoPorEnviarProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaDebitoPorEnviarProfit() As System.Data.DataSet
            ' The empty array matches the parameterless signature.
            Dim results() As Object = Me.Invoke("GetNotaDebitoPorEnviarProfit", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the call with no userState by forwarding to the overload that takes one.
        ''' </summary>
        Public Overloads Sub GetNotaDebitoPorEnviarProfitAsync()
            Me.GetNotaDebitoPorEnviarProfitAsync(Nothing)
        End Sub
        
    End Class
    
End Namespace
