' Forwards calls to operations of a remote SOAP web service. Each operation is offered three ways:
' a blocking function that calls Invoke and returns element 0 of the reply, an async overload that
' only adds a Nothing userState, and an async overload that starts InvokeAsync. That last overload
' stores a callback delegate in a per-operation field the first time it runs. The callback turns
' the raw InvokeCompletedEventArgs into an operation-specific args object and raises the matching
' Completed event. The operation name string ties every path back to the method that carries the
' SOAP attribute, so that name, the attribute and the order of the argument array must stay in
' step.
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
        ''' Starts the serial-availability request for NumDoc without blocking. The result arrives
        ''' only through the matching Completed event. userState comes back in that event's args, so
        ''' a caller with several calls in flight can tell the replies apart.
        ''' </summary>
        Public Overloads Sub GetDisponibilidadSerialesArticulosByFacturaProveedorAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' The callback field is created on first use and then reused by every later call on
            ' this instance, so all pending calls of this operation complete through the same
            ' handler.
            If (Me.GetDisponibilidadSerialesArticulosByFacturaProveedorAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadSerialesArticulosByFacturaProveedorAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadSerialesArticulosByFacturaProveedorAnularOperationCompleted
            End If
            ' The name must match a method of this class that is marked with the SOAP attribute,
            ' because the base class reads the serialization details from that method. The
            ' one-element array sends NumDoc as the only parameter.
            Me.InvokeAsync("GetDisponibilidadSerialesArticulosByFacturaProveedorAnular", New Object() {NumDoc}, Me.GetDisponibilidadSerialesArticulosByFacturaProveedorAnularOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the background call ends, whether it succeeded, failed or was cancelled.
        ''' InvokeAsync posts it to the synchronization context that was current when the call
        ''' started.
        ''' </summary>
        Private Sub OnGetDisponibilidadSerialesArticulosByFacturaProveedorAnularOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing field so the args object is built only when a handler is
            ' attached. With no handler the reply is dropped, along with any error it carries.
            If (Not (Me.GetDisponibilidadSerialesArticulosByFacturaProveedorAnularCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast holds.
                ' Results holds the decoded reply and Error holds the exception when the call
                ' failed.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged, so handlers can
                ' check Error and Cancelled before they touch the result.
                RaiseEvent GetDisponibilidadSerialesArticulosByFacturaProveedorAnularCompleted(Me, New GetDisponibilidadSerialesArticulosByFacturaProveedorAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal, wrapped style: the request body is one element named after the
        ''' operation in the request namespace, with one child per parameter. The first string
        ''' becomes the SOAPAction header. Its two literals join at compile time into one value, so
        ''' any edit must keep them joined.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadLotesArticulosByFacturaProveedorAnul"& _ 
            "ar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDisponibilidadLotesArticulosByFacturaProveedorAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' Blocks the calling thread until the reply arrives. A SOAP fault or transport failure
            ' surfaces here as a thrown exception, not as a returned value.
            Dim results() As Object = Me.Invoke("GetDisponibilidadLotesArticulosByFacturaProveedorAnular", New Object() {NumDoc})
            ' The reply array carries the return value at index 0. The cast only narrows the
            ' declared Object type to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Convenience overload: it passes Nothing as userState, and all the work happens in the
        ''' overload below.
        ''' </summary>
        Public Overloads Sub GetDisponibilidadLotesArticulosByFacturaProveedorAnularAsync(ByVal NumDoc As String)
            Me.GetDisponibilidadLotesArticulosByFacturaProveedorAnularAsync(NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetDisponibilidadLotesArticulosByFacturaProveedorAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Checking for Nothing first avoids allocating a new delegate on every call. Replacing
            ' this field later would not touch calls already pending, because each InvokeAsync
            ' call received the delegate reference when it was made.
            If (Me.GetDisponibilidadLotesArticulosByFacturaProveedorAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadLotesArticulosByFacturaProveedorAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadLotesArticulosByFacturaProveedorAnularOperationCompleted
            End If
            ' Uses the same operation name and argument order as the blocking function above, so
            ' both paths serialize the request identically.
            Me.InvokeAsync("GetDisponibilidadLotesArticulosByFacturaProveedorAnular", New Object() {NumDoc}, Me.GetDisponibilidadLotesArticulosByFacturaProveedorAnularOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the raw completion into the lot-availability event. Nothing here retries or
        ''' inspects Error, so a failure reaches the caller only through the Error property of the
        ''' raised args.
        ''' </summary>
        Private Sub OnGetDisponibilidadLotesArticulosByFacturaProveedorAnularOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDisponibilidadLotesArticulosByFacturaProveedorAnularCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDisponibilidadLotesArticulosByFacturaProveedorAnularCompleted(Me, New GetDisponibilidadLotesArticulosByFacturaProveedorAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The action string is split across two literals in the same way. The request and response
        ''' namespaces must be the ones the service expects, or it will not recognize the wrapped
        ''' request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadUbicacionesArticulosByFacturaProvee"& _ 
            "dorAnular", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' The array's size and order must match this function's parameter list, which here is
            ' one element: the document number.
            Dim results() As Object = Me.Invoke("GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnular", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularAsync(ByVal NumDoc As String)
            Me.GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularAsync(NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Lazily binds the location-availability callback. Only this operation's event is ever
            ' raised through this field.
            If (Me.GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularOperationCompleted
            End If
            ' If this name drifts from the function name above, Invoke and InvokeAsync cannot find
            ' the SOAP metadata for the operation.
            Me.InvokeAsync("GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnular", New Object() {NumDoc}, Me.GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the location-availability event with the reply, error, cancel flag and caller
        ''' state exactly as InvokeAsync reported them.
        ''' </summary>
        Private Sub OnGetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularCompleted(Me, New GetDisponibilidadUbicacionesArticulosByFacturaProveedorAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same document/literal wrapped binding. The action value is again assembled from two
        ''' literals.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadExistenciaArticulosByFacturaProveedorA"& _ 
            "nular", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDisponibilidadExistenciaArticulosByFacturaProveedorAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' One-element argument array carrying NumDoc, in the same position as the function's
            ' single parameter.
            Dim results() As Object = Me.Invoke("GetDisponibilidadExistenciaArticulosByFacturaProveedorAnular", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularAsync(ByVal NumDoc As String)
            Me.GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularAsync(NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Lazy creation of the stock-availability callback, shared by every async call of this
            ' operation on this instance.
            If (Me.GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadExistenciaArticulosByFacturaProveedorAnularOperationCompleted
            End If
            Me.InvokeAsync("GetDisponibilidadExistenciaArticulosByFacturaProveedorAnular", New Object() {NumDoc}, Me.GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the stock-availability call. It follows the same shape as the other
        ''' handlers so the event-based pattern stays uniform.
        ''' </summary>
        Private Sub OnGetDisponibilidadExistenciaArticulosByFacturaProveedorAnularOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularCompleted(Me, New GetDisponibilidadExistenciaArticulosByFacturaProveedorAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the availability reads, this operation returns a String. Its content is decided
        ''' by the service, and the proxy passes it through as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteFacturaProveedorPreliminarById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteFacturaProveedorPreliminarById(ByVal NumDoc As String) As String
            ' The proxy never retries. If this throws on a timeout, nothing on the client side can
            ' tell whether the server already applied the delete.
            Dim results() As Object = Me.Invoke("DeleteFacturaProveedorPreliminarById", New Object() {NumDoc})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteFacturaProveedorPreliminarByIdAsync(ByVal NumDoc As String)
            Me.DeleteFacturaProveedorPreliminarByIdAsync(NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub DeleteFacturaProveedorPreliminarByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Delegate field for the delete completion, built once and then reused.
            If (Me.DeleteFacturaProveedorPreliminarByIdOperationCompleted Is Nothing) Then
                Me.DeleteFacturaProveedorPreliminarByIdOperationCompleted = AddressOf Me.OnDeleteFacturaProveedorPreliminarByIdOperationCompleted
            End If
            Me.InvokeAsync("DeleteFacturaProveedorPreliminarById", New Object() {NumDoc}, Me.DeleteFacturaProveedorPreliminarByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' With no handler attached, the outcome of an async delete is never reported to anyone,
        ''' error included.
        ''' </summary>
        Private Sub OnDeleteFacturaProveedorPreliminarByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteFacturaProveedorPreliminarByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteFacturaProveedorPreliminarByIdCompleted(Me, New DeleteFacturaProveedorPreliminarByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two-parameter operation. The wrapped request carries one child element for the article
        ''' code and one for the serial.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificacionSerial_Articulo_FacturaProveedorPrelimin"& _ 
            "ar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificacionSerial_Articulo_FacturaProveedorPreliminar(ByVal CodArticulo As String, ByVal Serial As String) As System.Data.DataSet
            ' Arguments travel in declaration order. For example, CodArticulo "A1" and Serial "S9"
            ' go out as {"A1", "S9"}; swapping the array entries would send the serial as the
            ' article code with no client-side error.
            Dim results() As Object = Me.Invoke("GetVerificacionSerial_Articulo_FacturaProveedorPreliminar", New Object() {CodArticulo, Serial})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetVerificacionSerial_Articulo_FacturaProveedorPreliminarAsync(ByVal CodArticulo As String, ByVal Serial As String)
            Me.GetVerificacionSerial_Articulo_FacturaProveedorPreliminarAsync(CodArticulo, Serial, Nothing)
        End Sub
        
        Public Overloads Sub GetVerificacionSerial_Articulo_FacturaProveedorPreliminarAsync(ByVal CodArticulo As String, ByVal Serial As String, ByVal userState As Object)
            If (Me.GetVerificacionSerial_Articulo_FacturaProveedorPreliminarOperationCompleted Is Nothing) Then
                Me.GetVerificacionSerial_Articulo_FacturaProveedorPreliminarOperationCompleted = AddressOf Me.OnGetVerificacionSerial_Articulo_FacturaProveedorPreliminarOperationCompleted
            End If
            ' Repeats the blocking call's argument order, followed by the caller's userState,
            ' which only comes back in the completion args.
            Me.InvokeAsync("GetVerificacionSerial_Articulo_FacturaProveedorPreliminar", New Object() {CodArticulo, Serial}, Me.GetVerificacionSerial_Articulo_FacturaProveedorPreliminarOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the serial-check event. The args carry the same reply index the blocking call
        ''' reads.
        ''' </summary>
        Private Sub OnGetVerificacionSerial_Articulo_FacturaProveedorPreliminarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerificacionSerial_Articulo_FacturaProveedorPreliminarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVerificacionSerial_Articulo_FacturaProveedorPreliminarCompleted(Me, New GetVerificacionSerial_Articulo_FacturaProveedorPreliminarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Binding for the IMEI check, with the same literal wrapped style as the serial check.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificacionIMEI_Articulo_FacturaProveedorPreliminar"& _ 
            "", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificacionIMEI_Articulo_FacturaProveedorPreliminar(ByVal CodArticulo As String, ByVal IMEI As String) As System.Data.DataSet
            ' Same two-argument shape as the serial check, with the IMEI value in second position.
            Dim results() As Object = Me.Invoke("GetVerificacionIMEI_Articulo_FacturaProveedorPreliminar", New Object() {CodArticulo, IMEI})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarAsync(ByVal CodArticulo As String, ByVal IMEI As String)
            Me.GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarAsync(CodArticulo, IMEI, Nothing)
        End Sub
        
        Public Overloads Sub GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarAsync(ByVal CodArticulo As String, ByVal IMEI As String, ByVal userState As Object)
            If (Me.GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarOperationCompleted Is Nothing) Then
                Me.GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarOperationCompleted = AddressOf Me.OnGetVerificacionIMEI_Articulo_FacturaProveedorPreliminarOperationCompleted
            End If
            ' Async IMEI check. The argument order must match the blocking function above for the
            ' request to serialize the same way.
            Me.InvokeAsync("GetVerificacionIMEI_Articulo_FacturaProveedorPreliminar", New Object() {CodArticulo, IMEI}, Me.GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerificacionIMEI_Articulo_FacturaProveedorPreliminarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarCompleted(Me, New GetVerificacionIMEI_Articulo_FacturaProveedorPreliminarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a String computed by the service from a reference and a supplier code. The proxy
        ''' does not interpret it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificarReferenciaFacturaProveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificarReferenciaFacturaProveedor(ByVal NumReferencia As String, ByVal CodProveedor As String) As String
            ' The order is NumReferencia first, then CodProveedor. A call with "R5" and "P2" sends
            ' {"R5", "P2"}.
            Dim results() As Object = Me.Invoke("GetVerificarReferenciaFacturaProveedor", New Object() {NumReferencia, CodProveedor})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetVerificarReferenciaFacturaProveedorAsync(ByVal NumReferencia As String, ByVal CodProveedor As String)
            Me.GetVerificarReferenciaFacturaProveedorAsync(NumReferencia, CodProveedor, Nothing)
        End Sub
        
        Public Overloads Sub GetVerificarReferenciaFacturaProveedorAsync(ByVal NumReferencia As String, ByVal CodProveedor As String, ByVal userState As Object)
            ' One callback per instance for the reference check, created the first time the async
            ' path runs.
            If (Me.GetVerificarReferenciaFacturaProveedorOperationCompleted Is Nothing) Then
                Me.GetVerificarReferenciaFacturaProveedorOperationCompleted = AddressOf Me.OnGetVerificarReferenciaFacturaProveedorOperationCompleted
            End If
            Me.InvokeAsync("GetVerificarReferenciaFacturaProveedor", New Object() {NumReferencia, CodProveedor}, Me.GetVerificarReferenciaFacturaProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerificarReferenciaFacturaProveedorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerificarReferenciaFacturaProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetVerificarReferenciaFacturaProveedorCompleted(Me, New GetVerificarReferenciaFacturaProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Reads a single credit note by document number and returns it as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaCreditoProveedorById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaCreditoProveedorById(ByVal NumDoc As String) As System.Data.DataSet
            ' The blocking read throws on fault. Otherwise it yields whatever data set the service
            ' returned at reply index 0.
            Dim results() As Object = Me.Invoke("GetNotaCreditoProveedorById", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetNotaCreditoProveedorByIdAsync(ByVal NumDoc As String)
            Me.GetNotaCreditoProveedorByIdAsync(NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetNotaCreditoProveedorByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetNotaCreditoProveedorByIdOperationCompleted Is Nothing) Then
                Me.GetNotaCreditoProveedorByIdOperationCompleted = AddressOf Me.OnGetNotaCreditoProveedorByIdOperationCompleted
            End If
            Me.InvokeAsync("GetNotaCreditoProveedorById", New Object() {NumDoc}, Me.GetNotaCreditoProveedorByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotaCreditoProveedorByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaCreditoProveedorByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaCreditoProveedorByIdCompleted(Me, New GetNotaCreditoProveedorByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a document number and returns a DataSet. The input number is sent as the wrapped
        ''' request's only child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotaCreditoProveedorFromFacturaProveedorById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotaCreditoProveedorFromFacturaProveedorById(ByVal NumDoc As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetNotaCreditoProveedorFromFacturaProveedorById", New Object() {NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetNotaCreditoProveedorFromFacturaProveedorByIdAsync(ByVal NumDoc As String)
            Me.GetNotaCreditoProveedorFromFacturaProveedorByIdAsync(NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetNotaCreditoProveedorFromFacturaProveedorByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetNotaCreditoProveedorFromFacturaProveedorByIdOperationCompleted Is Nothing) Then
                Me.GetNotaCreditoProveedorFromFacturaProveedorByIdOperationCompleted = AddressOf Me.OnGetNotaCreditoProveedorFromFacturaProveedorByIdOperationCompleted
            End If
            ' Async variant. Its completion is raised through the event matching this operation
            ' name, not through the single-credit-note read.
            Me.InvokeAsync("GetNotaCreditoProveedorFromFacturaProveedorById", New Object() {NumDoc}, Me.GetNotaCreditoProveedorFromFacturaProveedorByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotaCreditoProveedorFromFacturaProveedorByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotaCreditoProveedorFromFacturaProveedorByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNotaCreditoProveedorFromFacturaProveedorByIdCompleted(Me, New GetNotaCreditoProveedorFromFacturaProveedorByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The creation operation takes a whole DataSet plus a preliminary document number and
        ''' replies with a string array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateNotaCreditoProveedor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateNotaCreditoProveedor(ByVal DatosFactProveedor As System.Data.DataSet, ByVal NumDocPreliminar As String) As String()
            ' The DataSet is serialized into the request body as the first element and
            ' NumDocPreliminar as the second. A large data set therefore means a large request.
            Dim results() As Object = Me.Invoke("CreateNotaCreditoProveedor", New Object() {DatosFactProveedor, NumDocPreliminar})
            ' The proxy checks neither the length nor the contents of the returned array, so
            ' callers must index it as the service defines.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub CreateNotaCreditoProveedorAsync(ByVal DatosFactProveedor As System.Data.DataSet, ByVal NumDocPreliminar As String)
            Me.CreateNotaCreditoProveedorAsync(DatosFactProveedor, NumDocPreliminar, Nothing)
        End Sub
        
        Public Overloads Sub CreateNotaCreditoProveedorAsync(ByVal DatosFactProveedor As System.Data.DataSet, ByVal NumDocPreliminar As String, ByVal userState As Object)
            If (Me.CreateNotaCreditoProveedorOperationCompleted Is Nothing) Then
                Me.CreateNotaCreditoProveedorOperationCompleted = AddressOf Me.OnCreateNotaCreditoProveedorOperationCompleted
            End If
            ' The DataSet reference is captured in the argument array now but serialized by the
            ' background call. Editing the data set before completion can change what is sent.
            Me.InvokeAsync("CreateNotaCreditoProveedor", New Object() {DatosFactProveedor, NumDocPreliminar}, Me.CreateNotaCreditoProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateNotaCreditoProveedorOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateNotaCreditoProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateNotaCreditoProveedorCompleted(Me, New CreateNotaCreditoProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' An operation with no parameters, so the wrapped request element is empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextNotaCreditoProveedorNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextNotaCreditoProveedorNumber() As String
            ' New Object(-1) {} is an empty array. VB array bounds give the upper index, so -1
            ' yields length 0, which matches an operation with no parameters.
            Dim results() As Object = Me.Invoke("GetNextNotaCreditoProveedorNumber", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNextNotaCreditoProveedorNumberAsync()
            Me.GetNextNotaCreditoProveedorNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextNotaCreditoProveedorNumberAsync(ByVal userState As Object)
            If (Me.GetNextNotaCreditoProveedorNumberOperationCompleted Is Nothing) Then
                Me.GetNextNotaCreditoProveedorNumberOperationCompleted = AddressOf Me.OnGetNextNotaCreditoProveedorNumberOperationCompleted
            End If
            ' Sends the same empty argument array. Only userState distinguishes one pending number
            ' request from another.
            Me.InvokeAsync("GetNextNotaCreditoProveedorNumber", New Object(-1) {}, Me.GetNextNotaCreditoProveedorNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextNotaCreditoProveedorNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextNotaCreditoProveedorNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextNotaCreditoProveedorNumberCompleted(Me, New GetNextNotaCreditoProveedorNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three string parameters are sent as three child elements, in the order NumDoc,
        ''' Comentario, ID_TransTargetAnulacion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNORVALORNotaCreditoProveedorHDRAnuladoById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNORVALORNotaCreditoProveedorHDRAnuladoById(ByVal NumDoc As String, ByVal Comentario As String, ByVal ID_TransTargetAnulacion As String) As String
            ' The array order must match the parameter list. For example, ("N1", "text", "T3") is
            ' sent as {"N1", "text", "T3"}.
            Dim results() As Object = Me.Invoke("UpdateNORVALORNotaCreditoProveedorHDRAnuladoById", New Object() {NumDoc, Comentario, ID_TransTargetAnulacion})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdAsync(ByVal NumDoc As String, ByVal Comentario As String, ByVal ID_TransTargetAnulacion As String)
            Me.UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdAsync(NumDoc, Comentario, ID_TransTargetAnulacion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the voiding update. userState goes only to InvokeAsync and is never sent
        ''' to the service.
        ''' </summary>
        Public Overloads Sub UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdAsync(ByVal NumDoc As String, ByVal Comentario As String, ByVal ID_TransTargetAnulacion As String, ByVal userState As Object)
            If (Me.UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdOperationCompleted Is Nothing) Then
                Me.UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdOperationCompleted = AddressOf Me.OnUpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdOperationCompleted
            End If
            ' The operation name must stay identical to the function above, because InvokeAsync
            ' locates the SOAP attribute through it.
            Me.InvokeAsync("UpdateNORVALORNotaCreditoProveedorHDRAnuladoById", New Object() {NumDoc, Comentario, ID_TransTargetAnulacion}, Me.UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the voiding-update event for success, failure or cancellation. Handlers decide
        ''' from Error and Cancelled whether the returned String means anything.
        ''' </summary>
        Private Sub OnUpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdCompleted(Me, New UpdateNORVALORNotaCreditoProveedorHDRAnuladoByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
