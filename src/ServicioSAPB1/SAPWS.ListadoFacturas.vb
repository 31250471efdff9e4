' Exposes operations of a remote SOAP web service as members of a partial client proxy class,
' where each operation sends its arguments and gets back a DataSet or a string. Most operations
' come as a trio: a blocking call through Invoke, a pair of Async overloads that start the same
' request through InvokeAsync, and a private handler that turns the completion into a public
' event. Each operation caches its completion delegate in a field the first time the Async
' overload runs, so later calls reuse it. Callers then read the outcome only through the matching
' Completed event.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPB1
    
    Partial Public Class SAPWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The action string becomes the SOAPAction header, and Wrapped/Literal places the
        ''' parameters, under their exact names, inside an element named after the operation in the
        ''' request namespace. Renaming a parameter or the operation therefore changes the message
        ''' the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-vendor.example/GetSerialesSAPSucursalIntegrador", RequestNamespace:="http://www.erp-vendor.example/", ResponseNamespace:="http://www.erp-vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSerialesSAPSucursalIntegrador(ByVal DocEntry As String, ByVal DocType As String, ByVal Almacen As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the response arrives or the request fails. A
            ' SOAP fault or transport error surfaces here as an exception rather than as a return
            ' value.
            Dim results() As Object = Me.Invoke("GetSerialesSAPSucursalIntegrador", New Object() {DocEntry, DocType, Almacen})
            ' Invoke returns the return value first, followed by any out parameters, so index 0
            ' holds the DataSet. If the response carries no DataSet, CType on Nothing returns
            ' Nothing instead of throwing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state, so handlers of the completion event cannot tell this
        ''' call apart from others started the same way.
        ''' </summary>
        Public Overloads Sub GetSerialesSAPSucursalIntegradorAsync(ByVal DocEntry As String, ByVal DocType As String, ByVal Almacen As String)
            Me.GetSerialesSAPSucursalIntegradorAsync(DocEntry, DocType, Almacen, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back unchanged in the completion event args, which lets one handler
        ''' match each completion to the call that started it.
        ''' </summary>
        Public Overloads Sub GetSerialesSAPSucursalIntegradorAsync(ByVal DocEntry As String, ByVal DocType As String, ByVal Almacen As String, ByVal userState As Object)
            If (Me.GetSerialesSAPSucursalIntegradorOperationCompleted Is Nothing) Then
                ' The handler delegate is created lazily and stored, so every later asynchronous
                ' call of this operation passes the same delegate instead of allocating a new one.
                Me.GetSerialesSAPSucursalIntegradorOperationCompleted = AddressOf Me.OnGetSerialesSAPSucursalIntegradorOperationCompleted
            End If
            ' InvokeAsync returns immediately. It captures the caller's synchronization context,
            ' so the completion handler runs there, for example on the UI thread of a forms
            ' application.
            Me.InvokeAsync("GetSerialesSAPSucursalIntegrador", New Object() {DocEntry, DocType, Almacen}, Me.GetSerialesSAPSucursalIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSerialesSAPSucursalIntegradorOperationCompleted(ByVal arg As Object)
            ' When no handler is attached to the event, the completion is dropped silently,
            ' including any error the call produced.
            If (Not (Me.GetSerialesSAPSucursalIntegradorCompletedEvent) Is Nothing) Then
                ' The framework always hands this callback an InvokeCompletedEventArgs. Its
                ' Results array has the same layout as the synchronous Invoke result, with the
                ' return value at index 0.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetSerialesSAPSucursalIntegradorCompleted(Me, New GetSerialesSAPSucursalIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-vendor.example/SincronizarSerialesTransaccional", RequestNamespace:="http://www.erp-vendor.example/", ResponseNamespace:="http://www.erp-vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarSerialesTransaccional(ByVal documento As String, ByVal Datos As System.Data.DataSet) As String
            ' Both arguments are serialized into the request, so the whole DataSet, with its
            ' schema and rows, travels to the server on every call.
            Dim results() As Object = Me.Invoke("SincronizarSerialesTransaccional", New Object() {documento, Datos})
            ' The service answers with a single string, which is passed back unchanged. Any
            ' success or failure meaning must be read from its content by the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarSerialesTransaccionalAsync(ByVal documento As String, ByVal Datos As System.Data.DataSet)
            Me.SincronizarSerialesTransaccionalAsync(documento, Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy delegate caching as the other asynchronous operations. Each
        ''' operation keeps its own delegate field, so completions of different operations never
        ''' share a handler.
        ''' </summary>
        Public Overloads Sub SincronizarSerialesTransaccionalAsync(ByVal documento As String, ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarSerialesTransaccionalOperationCompleted Is Nothing) Then
                Me.SincronizarSerialesTransaccionalOperationCompleted = AddressOf Me.OnSincronizarSerialesTransaccionalOperationCompleted
            End If
            Me.InvokeAsync("SincronizarSerialesTransaccional", New Object() {documento, Datos}, Me.SincronizarSerialesTransaccionalOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarSerialesTransaccionalOperationCompleted(ByVal arg As Object)
            ' Same guard as the other handlers: without subscribers to this event, both the string
            ' result and any error are lost.
            If (Not (Me.SincronizarSerialesTransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarSerialesTransaccionalCompleted(Me, New SincronizarSerialesTransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-vendor.example/GetListadoFacturasPorEnviarSAP", RequestNamespace:="http://www.erp-vendor.example/", ResponseNamespace:="http://www.erp-vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasPorEnviarSAP() As System.Data.DataSet
            ' New Object(-1) {} creates an array with zero elements (upper bound -1), because this
            ' operation takes no parameters. The request body is therefore just the empty wrapper
            ' element.
            Dim results() As Object = Me.Invoke("GetListadoFacturasPorEnviarSAP", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoFacturasPorEnviarSAPAsync()
            Me.GetListadoFacturasPorEnviarSAPAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetListadoFacturasPorEnviarSAPAsync(ByVal userState As Object)
            If (Me.GetListadoFacturasPorEnviarSAPOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasPorEnviarSAPOperationCompleted = AddressOf Me.OnGetListadoFacturasPorEnviarSAPOperationCompleted
            End If
            ' Passes the same empty argument array as the synchronous call, so the request sent is
            ' identical. Only the delivery of the result differs.
            Me.InvokeAsync("GetListadoFacturasPorEnviarSAP", New Object(-1) {}, Me.GetListadoFacturasPorEnviarSAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoFacturasPorEnviarSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasPorEnviarSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoFacturasPorEnviarSAPCompleted(Me, New GetListadoFacturasPorEnviarSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-vendor.example/GetListadoFacturasPorEnviarSAPLine", RequestNamespace:="http://www.erp-vendor.example/", ResponseNamespace:="http://www.erp-vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasPorEnviarSAPLine(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' The argument order must match the parameter order of the method, because Invoke maps
            ' the array to parameters by position.
            Dim results() As Object = Me.Invoke("GetListadoFacturasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoFacturasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetListadoFacturasPorEnviarSAPLineAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoFacturasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetListadoFacturasPorEnviarSAPLineOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasPorEnviarSAPLineOperationCompleted = AddressOf Me.OnGetListadoFacturasPorEnviarSAPLineOperationCompleted
            End If
            ' The three identifiers are sent as strings exactly as given. No conversion or
            ' validation happens on this side.
            Me.InvokeAsync("GetListadoFacturasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal}, Me.GetListadoFacturasPorEnviarSAPLineOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoFacturasPorEnviarSAPLineOperationCompleted(ByVal arg As Object)
            ' Converts the generic completion arguments into the operation-specific event args.
            ' Errors and cancellation are carried along rather than thrown.
            If (Not (Me.GetListadoFacturasPorEnviarSAPLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoFacturasPorEnviarSAPLineCompleted(Me, New GetListadoFacturasPorEnviarSAPLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-vendor.example/GetArticulosFacturasPorEnviarSAPLine", RequestNamespace:="http://www.erp-vendor.example/", ResponseNamespace:="http://www.erp-vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosFacturasPorEnviarSAPLine(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Takes the same three arguments as the invoice-list operation but calls a different
            ' server operation. Both can be called for the same cash register and opening to
            ' retrieve related data.
            Dim results() As Object = Me.Invoke("GetArticulosFacturasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetArticulosFacturasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetArticulosFacturasPorEnviarSAPLineAsync(CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        Public Overloads Sub GetArticulosFacturasPorEnviarSAPLineAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetArticulosFacturasPorEnviarSAPLineOperationCompleted Is Nothing) Then
                Me.GetArticulosFacturasPorEnviarSAPLineOperationCompleted = AddressOf Me.OnGetArticulosFacturasPorEnviarSAPLineOperationCompleted
            End If
            Me.InvokeAsync("GetArticulosFacturasPorEnviarSAPLine", New Object() {CodCaja, CodApertura, IdSucursal}, Me.GetArticulosFacturasPorEnviarSAPLineOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raising the event from this handler keeps the raise on the context captured by
        ''' InvokeAsync, so subscribers do not need to marshal back to the UI thread themselves.
        ''' </summary>
        Private Sub OnGetArticulosFacturasPorEnviarSAPLineOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosFacturasPorEnviarSAPLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticulosFacturasPorEnviarSAPLineCompleted(Me, New GetArticulosFacturasPorEnviarSAPLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the read operations, this one sends a fourth value along with the register,
        ''' opening and branch identifiers, and gets back a string instead of a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.erp-vendor.example/UpdateNumEntradaArticulosFacturasPorEnviarSAPLine", RequestNamespace:="http://www.erp-vendor.example/", ResponseNamespace:="http://www.erp-vendor.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNumEntradaArticulosFacturasPorEnviarSAPLine(ByVal Caja As String, ByVal Apertura As String, ByVal IdSucursal As String, ByVal NumEntrada As String) As String
            ' The parameter names here (Caja, Apertura) differ from the CodCaja and CodApertura
            ' used by the query operations. Because element names follow the parameter names in
            ' wrapped literal style, they must stay as they are.
            Dim results() As Object = Me.Invoke("UpdateNumEntradaArticulosFacturasPorEnviarSAPLine", New Object() {Caja, Apertura, IdSucursal, NumEntrada})
            ' Results index 0 holds the string response. It is Nothing if the response element is
            ' absent.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the overload that also takes a user state, passing Nothing, just like the
        ''' other parameterless-state Async overloads.
        ''' </summary>
        Public Overloads Sub UpdateNumEntradaArticulosFacturasPorEnviarSAPLineAsync(ByVal Caja As String, ByVal Apertura As String, ByVal IdSucursal As String, ByVal NumEntrada As String)
            Me.UpdateNumEntradaArticulosFacturasPorEnviarSAPLineAsync(Caja, Apertura, IdSucursal, NumEntrada, Nothing)
        End Sub
        
    End Class
    
End Namespace
