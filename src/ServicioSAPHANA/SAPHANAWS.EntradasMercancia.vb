' Client-side SOAP proxy methods for a set of remote warehouse and goods-receipt operations, each
' sent to the service named in its SoapDocumentMethod action. Every operation follows the same
' shape: a blocking function passes the operation name and an argument array to Invoke and casts
' the first result, while an Async overload pair starts the same call through InvokeAsync and
' returns at once. On completion the matching private handler wraps the outcome in a typed
' event-args object and raises the operation's Completed event. Per-operation callback delegates
' are created on first async use and then reused, and a caller must attach a Completed handler
' before starting an async call, or the outcome is discarded.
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
        Public Event UpdateFacturaEnviadoASAPIntegradorCompleted As UpdateFacturaEnviadoASAPIntegradorCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoCobrosPorEnviarSAPCompleted As GetListadoCobrosPorEnviarSAPCompletedEventHandler
        
        '''<remarks/>
        Public Event GetListadoCobrosPorEnviarSAPLINECompleted As GetListadoCobrosPorEnviarSAPLINECompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionSelectAll() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array because this operation takes no parameters;
            ' Invoke throws on a transport error or SOAP fault, so nothing is returned in those
            ' cases.
            Dim results() As Object = Me.Invoke("GetParametrizacionSelectAll", New Object(-1) {})
            ' Index 0 of the results array holds the wrapped return value, and CType raises
            ' InvalidCastException if the response did not deserialize to a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetParametrizacionSelectAllAsync()
            ' A Nothing userState leaves the Completed event's UserState empty, so callers that
            ' start several overlapping calls cannot tell their results apart this way.
            Me.GetParametrizacionSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetParametrizacionSelectAllAsync(ByVal userState As Object)
            ' The callback delegate is built only on the first async call and kept in the field,
            ' so later calls reuse the same instance instead of allocating a new one each time.
            If (Me.GetParametrizacionSelectAllOperationCompleted Is Nothing) Then
                Me.GetParametrizacionSelectAllOperationCompleted = AddressOf Me.OnGetParametrizacionSelectAllOperationCompleted
            End If
            ' InvokeAsync returns before the response arrives and later calls the handler through
            ' the synchronization context captured at start; two simultaneous calls on one proxy
            ' with the same non-null userState are rejected.
            Me.InvokeAsync("GetParametrizacionSelectAll", New Object(-1) {}, Me.GetParametrizacionSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetParametrizacionSelectAllOperationCompleted(ByVal arg As Object)
            ' The compiler-generated backing field for the event is Nothing when no handler is
            ' attached, so in that case the result, including any error, is silently dropped.
            If (Not (Me.GetParametrizacionSelectAllCompletedEvent) Is Nothing) Then
                ' arg is always the InvokeCompletedEventArgs built by the InvokeAsync machinery,
                ' so this cast matches what the callback receives.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so handlers must check them
                ' before trusting Results.
                RaiseEvent GetParametrizacionSelectAllCompleted(Me, New GetParametrizacionSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCorreoNotificacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCorreoNotificacion(ByVal Caso As String) As System.Data.DataSet
            ' Caso becomes the single element of the argument array; the array's order must match
            ' the parameters declared by the remote operation.
            Dim results() As Object = Me.Invoke("GetCorreoNotificacion", New Object() {Caso})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCorreoNotificacionAsync(ByVal Caso As String)
            ' Forwards with a Nothing userState, exactly like the parameterless overloads
            ' elsewhere in this class.
            Me.GetCorreoNotificacionAsync(Caso, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCorreoNotificacionAsync(ByVal Caso As String, ByVal userState As Object)
            ' Lazily binds this operation's own completion callback, kept separate from the other
            ' operations' callbacks so each raises only its own event.
            If (Me.GetCorreoNotificacionOperationCompleted Is Nothing) Then
                Me.GetCorreoNotificacionOperationCompleted = AddressOf Me.OnGetCorreoNotificacionOperationCompleted
            End If
            ' Caso is captured in the argument array when the call starts, so later changes to the
            ' caller's variable do not affect the request.
            Me.InvokeAsync("GetCorreoNotificacion", New Object() {Caso}, Me.GetCorreoNotificacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCorreoNotificacionOperationCompleted(ByVal arg As Object)
            ' Without a subscribed GetCorreoNotificacionCompleted handler the response is received
            ' but never surfaced.
            If (Not (Me.GetCorreoNotificacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCorreoNotificacionCompleted(Me, New GetCorreoNotificacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntradasPorCompraSAPB1HANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradasPorCompraSAPB1HANA(ByVal CodAlm As String) As String
            ' This operation returns a String rather than a DataSet, so any structure in the reply
            ' must be parsed by the caller.
            Dim results() As Object = Me.Invoke("GetEntradasPorCompraSAPB1HANA", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEntradasPorCompraSAPB1HANAAsync(ByVal CodAlm As String)
            ' Delegates to the two-argument overload with no user state.
            Me.GetEntradasPorCompraSAPB1HANAAsync(CodAlm, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEntradasPorCompraSAPB1HANAAsync(ByVal CodAlm As String, ByVal userState As Object)
            ' Uses the same create-once pattern as the other operations; the field stays set for
            ' the proxy's lifetime.
            If (Me.GetEntradasPorCompraSAPB1HANAOperationCompleted Is Nothing) Then
                Me.GetEntradasPorCompraSAPB1HANAOperationCompleted = AddressOf Me.OnGetEntradasPorCompraSAPB1HANAOperationCompleted
            End If
            ' CodAlm is the only argument sent; a Nothing value is still placed in the array and
            ' serialized as an absent or empty element.
            Me.InvokeAsync("GetEntradasPorCompraSAPB1HANA", New Object() {CodAlm}, Me.GetEntradasPorCompraSAPB1HANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradasPorCompraSAPB1HANAOperationCompleted(ByVal arg As Object)
            ' Results reach callers only through GetEntradasPorCompraSAPB1HANACompleted, so
            ' subscribe before calling the Async overload.
            If (Not (Me.GetEntradasPorCompraSAPB1HANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntradasPorCompraSAPB1HANACompleted(Me, New GetEntradasPorCompraSAPB1HANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntradasPorInventarioSAPFecha", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradasPorInventarioSAPFecha(ByVal CodAlm As String, ByVal FechaDesde As String, ByVal FechaHasta As String) As String
            ' The three arguments go in the order CodAlm, FechaDesde, FechaHasta; the dates travel
            ' as plain strings, so no date format is checked on this side.
            Dim results() As Object = Me.Invoke("GetEntradasPorInventarioSAPFecha", New Object() {CodAlm, FechaDesde, FechaHasta})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEntradasPorInventarioSAPFechaAsync(ByVal CodAlm As String, ByVal FechaDesde As String, ByVal FechaHasta As String)
            ' Passes the three arguments through unchanged and adds a Nothing user state.
            Me.GetEntradasPorInventarioSAPFechaAsync(CodAlm, FechaDesde, FechaHasta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEntradasPorInventarioSAPFechaAsync(ByVal CodAlm As String, ByVal FechaDesde As String, ByVal FechaHasta As String, ByVal userState As Object)
            ' The first async call binds the callback; later calls reuse it.
            If (Me.GetEntradasPorInventarioSAPFechaOperationCompleted Is Nothing) Then
                Me.GetEntradasPorInventarioSAPFechaOperationCompleted = AddressOf Me.OnGetEntradasPorInventarioSAPFechaOperationCompleted
            End If
            ' Argument order here must stay identical to the synchronous version, because both map
            ' positionally onto the same remote parameters.
            Me.InvokeAsync("GetEntradasPorInventarioSAPFecha", New Object() {CodAlm, FechaDesde, FechaHasta}, Me.GetEntradasPorInventarioSAPFechaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradasPorInventarioSAPFechaOperationCompleted(ByVal arg As Object)
            ' The event-args object receives the raw Results array, and the reply string sits at
            ' index 0 of it, as in the synchronous call.
            If (Not (Me.GetEntradasPorInventarioSAPFechaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntradasPorInventarioSAPFechaCompleted(Me, New GetEntradasPorInventarioSAPFechaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CrearEntradaMercanciaPorInventarioPOS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CrearEntradaMercanciaPorInventarioPOS(ByVal Datos As System.Data.DataSet) As String
            ' The whole DataSet, tables and rows, is serialized into the SOAP request body, so
            ' large DataSets make large requests.
            Dim results() As Object = Me.Invoke("CrearEntradaMercanciaPorInventarioPOS", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CrearEntradaMercanciaPorInventarioPOSAsync(ByVal Datos As System.Data.DataSet)
            ' Forwards the DataSet with a Nothing user state.
            Me.CrearEntradaMercanciaPorInventarioPOSAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CrearEntradaMercanciaPorInventarioPOSAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Creates the completion callback once per proxy instance.
            If (Me.CrearEntradaMercanciaPorInventarioPOSOperationCompleted Is Nothing) Then
                Me.CrearEntradaMercanciaPorInventarioPOSOperationCompleted = AddressOf Me.OnCrearEntradaMercanciaPorInventarioPOSOperationCompleted
            End If
            ' The DataSet reference is stored in the argument array and serialized when the
            ' request is written, so changing it right after this call can race with sending.
            Me.InvokeAsync("CrearEntradaMercanciaPorInventarioPOS", New Object() {Datos}, Me.CrearEntradaMercanciaPorInventarioPOSOperationCompleted, userState)
        End Sub
        
        Private Sub OnCrearEntradaMercanciaPorInventarioPOSOperationCompleted(ByVal arg As Object)
            ' The string reply and any fault are delivered only through
            ' CrearEntradaMercanciaPorInventarioPOSCompleted.
            If (Not (Me.CrearEntradaMercanciaPorInventarioPOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CrearEntradaMercanciaPorInventarioPOSCompleted(Me, New CrearEntradaMercanciaPorInventarioPOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntradasPorInventraioSAPHANA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntradasPorInventraioSAPHANA(ByVal CodAlm As String) As String
            ' The operation name string must match the remote action exactly, spelling included,
            ' or the call fails as an unknown operation.
            Dim results() As Object = Me.Invoke("GetEntradasPorInventraioSAPHANA", New Object() {CodAlm})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEntradasPorInventraioSAPHANAAsync(ByVal CodAlm As String)
            ' Adds a Nothing user state and forwards CodAlm.
            Me.GetEntradasPorInventraioSAPHANAAsync(CodAlm, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEntradasPorInventraioSAPHANAAsync(ByVal CodAlm As String, ByVal userState As Object)
            ' Lazily binds this operation's callback, reused afterwards.
            If (Me.GetEntradasPorInventraioSAPHANAOperationCompleted Is Nothing) Then
                Me.GetEntradasPorInventraioSAPHANAOperationCompleted = AddressOf Me.OnGetEntradasPorInventraioSAPHANAOperationCompleted
            End If
            ' The name passed here must be identical to the one used by the synchronous call and
            ' the SoapDocumentMethod action.
            Me.InvokeAsync("GetEntradasPorInventraioSAPHANA", New Object() {CodAlm}, Me.GetEntradasPorInventraioSAPHANAOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntradasPorInventraioSAPHANAOperationCompleted(ByVal arg As Object)
            ' Nothing is raised when no handler is attached, so fire-and-forget use gives neither
            ' the result nor the error.
            If (Not (Me.GetEntradasPorInventraioSAPHANACompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEntradasPorInventraioSAPHANACompleted(Me, New GetEntradasPorInventraioSAPHANACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarEntradaMercanciaSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarEntradaMercanciaSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Sends the full DataSet as the only argument and returns the service's string reply
            ' from index 0 of the results.
            Dim results() As Object = Me.Invoke("SincronizarEntradaMercanciaSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SincronizarEntradaMercanciaSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            ' Forwards to the two-argument overload with a Nothing user state, which defers to
            ' InvokeAsync like the other operations.
            Me.SincronizarEntradaMercanciaSAPB1AllAsync(Datos, Nothing)
        End Sub
        
    End Class
    
End Namespace
