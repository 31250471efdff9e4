' Calls operations of a remote SOAP web service for invoices, collections, configuration and
' supplier-invoice integration, each offered as a blocking call and as an event-based asynchronous
' call. A blocking method puts its arguments in a positional object array and passes it to Invoke.
' Invoke serializes them under the action in the method's attribute and returns the response
' values, with the result in the first slot. An asynchronous method creates a completion delegate
' once, keeps it in a field, and passes it to InvokeAsync with an optional userState. The matching
' handler turns each completion into a typed event, but only when a subscriber exists. Each
' operation name passed as a string must match the name of the synchronous method carrying the
' SOAP attribute, because that method's metadata drives serialization.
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
        
        '''<remarks/>
        Public Overloads Sub ProfitIntegrarFacturaProveedor2K8Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet)
            ' This convenience overload forwards a Nothing userState, so the completed event
            ' reports Nothing as UserState. Callers that start several of these at once therefore
            ' cannot tell the completions apart by state and should use the four-argument
            ' overload.
            Me.ProfitIntegrarFacturaProveedor2K8Async(DatosFactura, DatosConfiguracion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ProfitIntegrarFacturaProveedor2K8Async(ByVal DatosFactura As System.Data.DataSet, ByVal DatosConfiguracion As System.Data.DataSet, ByVal userState As Object)
            ' The completion delegate is created on the first asynchronous call and reused by
            ' every later call on the same proxy instance. Each InvokeAsync receives the field's
            ' value at call time, so reassigning the field affects only calls made afterwards.
            If (Me.ProfitIntegrarFacturaProveedor2K8OperationCompleted Is Nothing) Then
                Me.ProfitIntegrarFacturaProveedor2K8OperationCompleted = AddressOf Me.OnProfitIntegrarFacturaProveedor2K8OperationCompleted
            End If
            ' The string selects the synchronous operation of that name, whose attribute supplies
            ' the SOAP action and namespaces. The two DataSets are serialized by position,
            ' DatosFactura first and then DatosConfiguracion, so they must keep that method's
            ' parameter order. InvokeAsync returns at once, and the outcome arrives later through
            ' the handler below.
            Me.InvokeAsync("ProfitIntegrarFacturaProveedor2K8", New Object() {DatosFactura, DatosConfiguracion}, Me.ProfitIntegrarFacturaProveedor2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync hands the completion here as Object, and that object is an
        ''' InvokeCompletedEventArgs. On success its Results array holds the service's return value
        ''' at index 0. On failure Error is set instead.
        ''' </summary>
        Private Sub OnProfitIntegrarFacturaProveedor2K8OperationCompleted(ByVal arg As Object)
            ' ProfitIntegrarFacturaProveedor2K8CompletedEvent is the delegate field that Visual
            ' Basic keeps behind the event. Is binds tighter than Not, so the test reads Not
            ' (field Is Nothing). When no handler is attached, nothing is raised and both results
            ' and errors of the call are silently dropped.
            If (Not (Me.ProfitIntegrarFacturaProveedor2K8CompletedEvent) Is Nothing) Then
                ' This is a reference cast of the argument InvokeAsync supplied. Any other
                ' argument type would make CType throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged. A
                ' subscriber should therefore check Error and Cancelled before using anything
                ' built from Results, since Results carries no return value after a fault or a
                ' cancellation.
                RaiseEvent ProfitIntegrarFacturaProveedor2K8Completed(Me, New ProfitIntegrarFacturaProveedor2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateFacturaProveedorIntegradoProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaProveedorIntegradoProfit(ByVal NumDoc As String, ByVal IdSucursal As String, ByVal NumDocERP As String) As String
            ' Invoke blocks the calling thread until the response arrives, and a SOAP fault from
            ' the service surfaces as a SoapException. The three strings travel as wrapped literal
            ' elements in array order, so swapping positions would send NumDoc, IdSucursal and
            ' NumDocERP under the wrong element names.
            Dim results() As Object = Me.Invoke("UpdateFacturaProveedorIntegradoProfit", New Object() {NumDoc, IdSucursal, NumDocERP})
            ' Index 0 holds the operation's return value, which CType converts to String. If the
            ' response carries no value, Nothing is returned, not an empty string, so callers
            ' comparing the text should allow for Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateFacturaProveedorIntegradoProfitAsync(ByVal NumDoc As String, ByVal IdSucursal As String, ByVal NumDocERP As String)
            ' Forwards with userState Nothing. The completion then cannot be matched to this
            ' particular call by state, and it cannot be cancelled individually through
            ' CancelAsync with a state of its own.
            Me.UpdateFacturaProveedorIntegradoProfitAsync(NumDoc, IdSucursal, NumDocERP, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFacturaProveedorIntegradoProfitAsync(ByVal NumDoc As String, ByVal IdSucursal As String, ByVal NumDocERP As String, ByVal userState As Object)
            ' The delegate field is filled only when it is still Nothing. Repeated asynchronous
            ' updates therefore share one delegate instead of allocating a new one per call.
            If (Me.UpdateFacturaProveedorIntegradoProfitOperationCompleted Is Nothing) Then
                Me.UpdateFacturaProveedorIntegradoProfitOperationCompleted = AddressOf Me.OnUpdateFacturaProveedorIntegradoProfitOperationCompleted
            End If
            ' The argument array must mirror UpdateFacturaProveedorIntegradoProfit exactly,
            ' because serialization reads that method's parameter list. userState is returned
            ' untouched in the event args, where a caller can use it to pair the completion with
            ' its request.
            Me.InvokeAsync("UpdateFacturaProveedorIntegradoProfit", New Object() {NumDoc, IdSucursal, NumDocERP}, Me.UpdateFacturaProveedorIntegradoProfitOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The handler follows the same pattern as the other completion handlers in this class. It
        ''' receives the finished call's InvokeCompletedEventArgs and raises a typed event carrying
        ''' its four parts.
        ''' </summary>
        Private Sub OnUpdateFacturaProveedorIntegradoProfitOperationCompleted(ByVal arg As Object)
            ' The event's hidden delegate field is Nothing until the first AddHandler. With no
            ' handlers, the string result of the update is discarded and any error is lost.
            If (Not (Me.UpdateFacturaProveedorIntegradoProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the untyped results so a subscriber reads a typed value. The Error and
                ' Cancelled flags still take precedence over that value.
                RaiseEvent UpdateFacturaProveedorIntegradoProfitCompleted(Me, New UpdateFacturaProveedorIntegradoProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateLogErrorIntegradorFactProveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateLogErrorIntegradorFactProveedor(ByVal NumDoc As String, ByVal IdSucursal As String, ByVal LogErrorIntegrador As String) As String
            ' LogErrorIntegrador is sent as plain text in the third wrapped element, and NumDoc
            ' with IdSucursal identify the document to update. A long message is sent as it is,
            ' because nothing here truncates or validates it.
            Dim results() As Object = Me.Invoke("UpdateLogErrorIntegradorFactProveedor", New Object() {NumDoc, IdSucursal, LogErrorIntegrador})
            ' The service's reply string is returned as received, or Nothing when the response
            ' element is empty. This method itself does not interpret the reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateLogErrorIntegradorFactProveedorAsync(ByVal NumDoc As String, ByVal IdSucursal As String, ByVal LogErrorIntegrador As String)
            ' Convenience overload that supplies Nothing as userState for the log-error update.
            Me.UpdateLogErrorIntegradorFactProveedorAsync(NumDoc, IdSucursal, LogErrorIntegrador, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateLogErrorIntegradorFactProveedorAsync(ByVal NumDoc As String, ByVal IdSucursal As String, ByVal LogErrorIntegrador As String, ByVal userState As Object)
            ' The delegate is cached lazily in the field, as in the other asynchronous methods, so
            ' it is built once per proxy instance.
            If (Me.UpdateLogErrorIntegradorFactProveedorOperationCompleted Is Nothing) Then
                Me.UpdateLogErrorIntegradorFactProveedorOperationCompleted = AddressOf Me.OnUpdateLogErrorIntegradorFactProveedorOperationCompleted
            End If
            ' The name must match UpdateLogErrorIntegradorFactProveedor, whose parameter order
            ' NumDoc, IdSucursal and LogErrorIntegrador fixes the order of the array.
            Me.InvokeAsync("UpdateLogErrorIntegradorFactProveedor", New Object() {NumDoc, IdSucursal, LogErrorIntegrador}, Me.UpdateLogErrorIntegradorFactProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateLogErrorIntegradorFactProveedorOperationCompleted(ByVal arg As Object)
            ' Raising happens only when a handler is attached. Otherwise the completion, including
            ' any exception held in Error, goes unobserved.
            If (Not (Me.UpdateLogErrorIntegradorFactProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateLogErrorIntegradorFactProveedorCompleted(Me, New UpdateLogErrorIntegradorFactProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionSelectAll() As System.Data.DataSet
            ' New Object(-1) {} declares an upper bound of -1, which gives a zero-length array.
            ' The request therefore carries the wrapper element with no parameter children.
            Dim results() As Object = Me.Invoke("GetParametrizacionSelectAll", New Object(-1) {})
            ' The response element is deserialized into a DataSet, schema included. The method
            ' returns Nothing when the service sends no value, so callers should test for Nothing
            ' before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetParametrizacionSelectAllAsync()
            ' Forwards with a Nothing userState. Two concurrent parameter fetches started this way
            ' cannot be told apart by state.
            Me.GetParametrizacionSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetParametrizacionSelectAllAsync(ByVal userState As Object)
            ' Lazy one-time creation of the completion delegate, shared by every later call of
            ' GetParametrizacionSelectAllAsync on this instance.
            If (Me.GetParametrizacionSelectAllOperationCompleted Is Nothing) Then
                Me.GetParametrizacionSelectAllOperationCompleted = AddressOf Me.OnGetParametrizacionSelectAllOperationCompleted
            End If
            ' Like the blocking version, this sends an empty argument array because the operation
            ' takes no inputs. Only the callback and userState differ.
            Me.InvokeAsync("GetParametrizacionSelectAll", New Object(-1) {}, Me.GetParametrizacionSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetParametrizacionSelectAllOperationCompleted(ByVal arg As Object)
            ' The typed event fires only with subscribers. The DataSet read from Results is then
            ' handed to them through GetParametrizacionSelectAllCompletedEventArgs.
            If (Not (Me.GetParametrizacionSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetParametrizacionSelectAllCompleted(Me, New GetParametrizacionSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturasHDRConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturasHDRConsolidado() As System.Data.DataSet
            ' Takes no arguments, which the zero-length array expresses. Invoke blocks until the
            ' DataSet arrives or throws on a fault or transport failure.
            Dim results() As Object = Me.Invoke("GetFacturasHDRConsolidado", New Object(-1) {})
            ' CType casts the deserialized object to DataSet. An empty response yields Nothing,
            ' not a DataSet with zero tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFacturasHDRConsolidadoAsync()
            ' Supplies Nothing as userState before delegating to the full overload.
            Me.GetFacturasHDRConsolidadoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFacturasHDRConsolidadoAsync(ByVal userState As Object)
            ' The delegate field is created on first use and reused on each call after that.
            If (Me.GetFacturasHDRConsolidadoOperationCompleted Is Nothing) Then
                Me.GetFacturasHDRConsolidadoOperationCompleted = AddressOf Me.OnGetFacturasHDRConsolidadoOperationCompleted
            End If
            ' InvokeAsync returns immediately. The DataSet is delivered later through the
            ' completed event, so callers must not expect it on return from this method.
            Me.InvokeAsync("GetFacturasHDRConsolidado", New Object(-1) {}, Me.GetFacturasHDRConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFacturasHDRConsolidadoOperationCompleted(ByVal arg As Object)
            ' No subscribers means the fetched DataSet is discarded after the call completes.
            If (Not (Me.GetFacturasHDRConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturasHDRConsolidadoCompleted(Me, New GetFacturasHDRConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablasFacturasByCodigoConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasFacturasByCodigoConsolidado(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' The three strings NDocumento, CodCaja and CodApertura are sent in this order as
            ' wrapped elements. Passing them in a different order would still be accepted here but
            ' would reach the service under the wrong element names.
            Dim results() As Object = Me.Invoke("GetTablasFacturasByCodigoConsolidado", New Object() {NDocumento, CodCaja, CodApertura})
            ' Returns the deserialized DataSet, or Nothing when the service sends none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTablasFacturasByCodigoConsolidadoAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            ' Convenience overload passing Nothing as userState.
            Me.GetTablasFacturasByCodigoConsolidadoAsync(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTablasFacturasByCodigoConsolidadoAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' The completion delegate is created once and then shared across calls.
            If (Me.GetTablasFacturasByCodigoConsolidadoOperationCompleted Is Nothing) Then
                Me.GetTablasFacturasByCodigoConsolidadoOperationCompleted = AddressOf Me.OnGetTablasFacturasByCodigoConsolidadoOperationCompleted
            End If
            ' The array order must track the synchronous GetTablasFacturasByCodigoConsolidado
            ' signature, since its metadata drives serialization of the asynchronous request too.
            Me.InvokeAsync("GetTablasFacturasByCodigoConsolidado", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetTablasFacturasByCodigoConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTablasFacturasByCodigoConsolidadoOperationCompleted(ByVal arg As Object)
            ' Completion is published only when the event has handlers. Otherwise the result or
            ' fault is dropped.
            If (Not (Me.GetTablasFacturasByCodigoConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablasFacturasByCodigoConsolidadoCompleted(Me, New GetTablasFacturasByCodigoConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturaExisteConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturaExisteConsolidado(ByVal Factura As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Sucursal As String) As Boolean
            ' Four strings go out in signature order: Factura, Caja, CodApertura, Sucursal. This
            ' operation takes one more key than the table-fetching calls.
            Dim results() As Object = Me.Invoke("GetFacturaExisteConsolidado", New Object() {Factura, Caja, CodApertura, Sucursal})
            ' results(0) is converted to Boolean. If it were Nothing, CType(Nothing, Boolean)
            ' would yield False, so a missing value reads the same as a document that does not
            ' exist.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFacturaExisteConsolidadoAsync(ByVal Factura As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Sucursal As String)
            ' Forwards with userState Nothing for the existence check.
            Me.GetFacturaExisteConsolidadoAsync(Factura, Caja, CodApertura, Sucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFacturaExisteConsolidadoAsync(ByVal Factura As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Sucursal As String, ByVal userState As Object)
            ' Lazy, single creation of the completion delegate for this operation.
            If (Me.GetFacturaExisteConsolidadoOperationCompleted Is Nothing) Then
                Me.GetFacturaExisteConsolidadoOperationCompleted = AddressOf Me.OnGetFacturaExisteConsolidadoOperationCompleted
            End If
            ' The four keys are passed in the same order as the blocking version, and the answer
            ' arrives later in the completed event.
            Me.InvokeAsync("GetFacturaExisteConsolidado", New Object() {Factura, Caja, CodApertura, Sucursal}, Me.GetFacturaExisteConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFacturaExisteConsolidadoOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the true or false answer is discarded.
            If (Not (Me.GetFacturaExisteConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturaExisteConsolidadoCompleted(Me, New GetFacturaExisteConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateFacturaEnviadoASAPConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaEnviadoASAPConsolidado(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String) As String
            ' NumFactura, CodCaja and CodApertura identify the record to mark. Invoke blocks until
            ' the service replies with its string result.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoASAPConsolidado", New Object() {NumFactura, CodCaja, CodApertura})
            ' Returns the service's reply text unchanged, or Nothing for an empty reply.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateFacturaEnviadoASAPConsolidadoAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String)
            ' Convenience overload supplying Nothing as userState.
            Me.UpdateFacturaEnviadoASAPConsolidadoAsync(NumFactura, CodCaja, CodApertura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateFacturaEnviadoASAPConsolidadoAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' The delegate field is assigned once and reused by every later call.
            If (Me.UpdateFacturaEnviadoASAPConsolidadoOperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoASAPConsolidadoOperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoASAPConsolidadoOperationCompleted
            End If
            ' The operation name and argument order must match
            ' UpdateFacturaEnviadoASAPConsolidado, and the call returns before the service
            ' answers.
            Me.InvokeAsync("UpdateFacturaEnviadoASAPConsolidado", New Object() {NumFactura, CodCaja, CodApertura}, Me.UpdateFacturaEnviadoASAPConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateFacturaEnviadoASAPConsolidadoOperationCompleted(ByVal arg As Object)
            ' The reply is raised as a typed event only to existing subscribers.
            If (Not (Me.UpdateFacturaEnviadoASAPConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFacturaEnviadoASAPConsolidadoCompleted(Me, New UpdateFacturaEnviadoASAPConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateFacturaTransConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateFacturaTransConsolidado(ByVal Factura As System.Data.DataSet, ByVal IDSucursal As String, ByVal Sucursal As String) As String
            ' The Factura DataSet is serialized with its schema into the first wrapped element,
            ' followed by IDSucursal and Sucursal. A large DataSet enlarges the request body
            ' proportionally.
            Dim results() As Object = Me.Invoke("CreateUpdateFacturaTransConsolidado", New Object() {Factura, IDSucursal, Sucursal})
            ' The string reply is returned as received. This method does not check it for success
            ' or failure, so callers must read it themselves.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateFacturaTransConsolidadoAsync(ByVal Factura As System.Data.DataSet, ByVal IDSucursal As String, ByVal Sucursal As String)
            ' Forwards with userState Nothing.
            Me.CreateUpdateFacturaTransConsolidadoAsync(Factura, IDSucursal, Sucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateFacturaTransConsolidadoAsync(ByVal Factura As System.Data.DataSet, ByVal IDSucursal As String, ByVal Sucursal As String, ByVal userState As Object)
            ' One delegate per proxy instance, built on first use.
            If (Me.CreateUpdateFacturaTransConsolidadoOperationCompleted Is Nothing) Then
                Me.CreateUpdateFacturaTransConsolidadoOperationCompleted = AddressOf Me.OnCreateUpdateFacturaTransConsolidadoOperationCompleted
            End If
            ' The DataSet travels in the same position as in the blocking call. Changing it while
            ' the request is still pending should be avoided, because serialization happens during
            ' InvokeAsync processing.
            Me.InvokeAsync("CreateUpdateFacturaTransConsolidado", New Object() {Factura, IDSucursal, Sucursal}, Me.CreateUpdateFacturaTransConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateFacturaTransConsolidadoOperationCompleted(ByVal arg As Object)
            ' Unsubscribed completions are dropped, including failures reported in Error.
            If (Not (Me.CreateUpdateFacturaTransConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateFacturaTransConsolidadoCompleted(Me, New CreateUpdateFacturaTransConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablaCobrosHDRConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablaCobrosHDRConsolidado() As System.Data.DataSet
            ' Takes no parameters, which the zero-length array expresses, and blocks until the
            ' collections DataSet is returned.
            Dim results() As Object = Me.Invoke("GetTablaCobrosHDRConsolidado", New Object(-1) {})
            ' Casts element 0 to DataSet. Nothing is returned when the response element is empty.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTablaCobrosHDRConsolidadoAsync()
            ' Supplies Nothing as userState.
            Me.GetTablaCobrosHDRConsolidadoAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTablaCobrosHDRConsolidadoAsync(ByVal userState As Object)
            ' The completion delegate is created lazily and kept for reuse.
            If (Me.GetTablaCobrosHDRConsolidadoOperationCompleted Is Nothing) Then
                Me.GetTablaCobrosHDRConsolidadoOperationCompleted = AddressOf Me.OnGetTablaCobrosHDRConsolidadoOperationCompleted
            End If
            ' Returns immediately, and the DataSet arrives through
            ' GetTablaCobrosHDRConsolidadoCompleted.
            Me.InvokeAsync("GetTablaCobrosHDRConsolidado", New Object(-1) {}, Me.GetTablaCobrosHDRConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTablaCobrosHDRConsolidadoOperationCompleted(ByVal arg As Object)
            ' Raises only when handlers exist, otherwise the fetched data is lost.
            If (Not (Me.GetTablaCobrosHDRConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablaCobrosHDRConsolidadoCompleted(Me, New GetTablaCobrosHDRConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTablaCobrosByCodigoConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablaCobrosByCodigoConsolidado(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' NDocumento, CodCaja and CodApertura keep this positional order, matching the invoice
            ' table fetch but targeting the collections operation.
            Dim results() As Object = Me.Invoke("GetTablaCobrosByCodigoConsolidado", New Object() {NDocumento, CodCaja, CodApertura})
            ' Returns the deserialized DataSet, or Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTablaCobrosByCodigoConsolidadoAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            ' Convenience overload passing Nothing as userState.
            Me.GetTablaCobrosByCodigoConsolidadoAsync(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTablaCobrosByCodigoConsolidadoAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' The shared delegate field is filled only on the first asynchronous call.
            If (Me.GetTablaCobrosByCodigoConsolidadoOperationCompleted Is Nothing) Then
                Me.GetTablaCobrosByCodigoConsolidadoOperationCompleted = AddressOf Me.OnGetTablaCobrosByCodigoConsolidadoOperationCompleted
            End If
            ' Arguments must stay aligned with the synchronous signature of the same name.
            Me.InvokeAsync("GetTablaCobrosByCodigoConsolidado", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetTablaCobrosByCodigoConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTablaCobrosByCodigoConsolidadoOperationCompleted(ByVal arg As Object)
            ' Completion reaches callers only through subscribed handlers.
            If (Not (Me.GetTablaCobrosByCodigoConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTablaCobrosByCodigoConsolidadoCompleted(Me, New GetTablaCobrosByCodigoConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCobroExisteConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCobroExisteConsolidado(ByVal Cobro As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Sucursal As String) As Boolean
            ' Sends Cobro, Caja, CodApertura and Sucursal in this order, the same key shape as the
            ' invoice existence check.
            Dim results() As Object = Me.Invoke("GetCobroExisteConsolidado", New Object() {Cobro, Caja, CodApertura, Sucursal})
            ' Converts element 0 to Boolean. A Nothing value would become False and read as not
            ' found.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCobroExisteConsolidadoAsync(ByVal Cobro As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Sucursal As String)
            ' Forwards with userState Nothing.
            Me.GetCobroExisteConsolidadoAsync(Cobro, Caja, CodApertura, Sucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCobroExisteConsolidadoAsync(ByVal Cobro As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Sucursal As String, ByVal userState As Object)
            ' The completion delegate is created once, then reused.
            If (Me.GetCobroExisteConsolidadoOperationCompleted Is Nothing) Then
                Me.GetCobroExisteConsolidadoOperationCompleted = AddressOf Me.OnGetCobroExisteConsolidadoOperationCompleted
            End If
            ' The answer is delivered later via GetCobroExisteConsolidadoCompleted, not returned
            ' here.
            Me.InvokeAsync("GetCobroExisteConsolidado", New Object() {Cobro, Caja, CodApertura, Sucursal}, Me.GetCobroExisteConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCobroExisteConsolidadoOperationCompleted(ByVal arg As Object)
            ' Skips raising when nobody listens, which discards the answer.
            If (Not (Me.GetCobroExisteConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCobroExisteConsolidadoCompleted(Me, New GetCobroExisteConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCobroEnviadoASAPConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCobroEnviadoASAPConsolidado(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String) As String
            ' Marks a collection record identified by NumCobro, CodCaja and CodApertura, and
            ' blocks until the reply string arrives.
            Dim results() As Object = Me.Invoke("UpdateCobroEnviadoASAPConsolidado", New Object() {NumCobro, CodCaja, CodApertura})
            ' The reply text is returned unchanged, or Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateCobroEnviadoASAPConsolidadoAsync(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String)
            ' Supplies Nothing as userState.
            Me.UpdateCobroEnviadoASAPConsolidadoAsync(NumCobro, CodCaja, CodApertura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateCobroEnviadoASAPConsolidadoAsync(ByVal NumCobro As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            ' Lazily assigns the shared completion delegate.
            If (Me.UpdateCobroEnviadoASAPConsolidadoOperationCompleted Is Nothing) Then
                Me.UpdateCobroEnviadoASAPConsolidadoOperationCompleted = AddressOf Me.OnUpdateCobroEnviadoASAPConsolidadoOperationCompleted
            End If
            ' The operation name and argument order must match UpdateCobroEnviadoASAPConsolidado.
            Me.InvokeAsync("UpdateCobroEnviadoASAPConsolidado", New Object() {NumCobro, CodCaja, CodApertura}, Me.UpdateCobroEnviadoASAPConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCobroEnviadoASAPConsolidadoOperationCompleted(ByVal arg As Object)
            ' Publishes the reply only to existing subscribers.
            If (Not (Me.UpdateCobroEnviadoASAPConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCobroEnviadoASAPConsolidadoCompleted(Me, New UpdateCobroEnviadoASAPConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateCobroConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateCobroConsolidado(ByVal Cobro As System.Data.DataSet, ByVal IDSucursal As String, ByVal Sucursal As String) As String
            ' The Cobro DataSet is serialized with its schema, followed by IDSucursal and
            ' Sucursal, and Invoke blocks until the string reply or a fault arrives.
            Dim results() As Object = Me.Invoke("CreateUpdateCobroConsolidado", New Object() {Cobro, IDSucursal, Sucursal})
            ' Returns the reply string as received, or Nothing when the response is empty.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateCobroConsolidadoAsync(ByVal Cobro As System.Data.DataSet, ByVal IDSucursal As String, ByVal Sucursal As String)
            ' Forwards with userState Nothing, so concurrent saves started this way share the same
            ' null state.
            Me.CreateUpdateCobroConsolidadoAsync(Cobro, IDSucursal, Sucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateCobroConsolidadoAsync(ByVal Cobro As System.Data.DataSet, ByVal IDSucursal As String, ByVal Sucursal As String, ByVal userState As Object)
            ' The completion delegate is built on first use and reused for every later
            ' asynchronous save.
            If (Me.CreateUpdateCobroConsolidadoOperationCompleted Is Nothing) Then
                Me.CreateUpdateCobroConsolidadoOperationCompleted = AddressOf Me.OnCreateUpdateCobroConsolidadoOperationCompleted
            End If
            ' The DataSet and the two branch strings keep the blocking method's order, and
            ' InvokeAsync returns before the service processes the record.
            Me.InvokeAsync("CreateUpdateCobroConsolidado", New Object() {Cobro, IDSucursal, Sucursal}, Me.CreateUpdateCobroConsolidadoOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
