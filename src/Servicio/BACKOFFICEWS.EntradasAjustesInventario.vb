' Client-side proxy calls to operations of a remote SOAP web service, returning DataSet, String or
' String-array results. Every operation follows the same pattern. A synchronous function packs its
' arguments into an object array, calls Invoke and casts the first reply element. One Async
' overload forwards a Nothing user state. The other Async overload lazily creates a per-operation
' completion delegate and calls InvokeAsync. A private handler turns the base class's completion
' data into an operation-specific event, raised only when someone listens.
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
        ''' Runs when an asynchronous GetBuscarEntradaSelectAll call finishes. InvokeAsync hands it
        ''' the completion data as a plain Object, so the data must be cast before its fields can be
        ''' read.
        ''' </summary>
        Private Sub OnGetBuscarEntradaSelectAllOperationCompleted(ByVal arg As Object)
            ' The event's hidden backing field stays Nothing while no handler is attached. In that
            ' case the result of the finished call is dropped without building any event
            ' arguments.
            If (Not (Me.GetBuscarEntradaSelectAllCompletedEvent) Is Nothing) Then
                ' The explicit CType gives typed access to Results, Error, Cancelled and
                ' UserState. An argument of any other type would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are passed through unchanged, so a failed or cancelled call
                ' still raises the event. Subscribers must check Error and Cancelled before
                ' reading the result.
                RaiseEvent GetBuscarEntradaSelectAllCompleted(Me, New GetBuscarEntradaSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBuscarOrdenSelectAll_To_Entrada", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBuscarOrdenSelectAll_To_Entrada() As System.Data.DataSet
            ' New Object(-1) {} has upper bound -1 and so length 0, meaning the request carries no
            ' parameters. Invoke blocks the calling thread until the reply arrives or the proxy's
            ' Timeout elapses, and a SOAP fault surfaces as an exception thrown from this call.
            Dim results() As Object = Me.Invoke("GetBuscarOrdenSelectAll_To_Entrada", New Object(-1) {})
            ' Element 0 of the reply array holds the operation's return value. A nil result
            ' becomes Nothing, while a value of another type throws InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBuscarOrdenSelectAll_To_EntradaAsync()
            ' With Nothing as userState, a handler cannot tell this call's completion apart from
            ' other Nothing-state calls of the same operation that are in flight.
            Me.GetBuscarOrdenSelectAll_To_EntradaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBuscarOrdenSelectAll_To_EntradaAsync(ByVal userState As Object)
            ' The delegate is built on first use and then reused, so every later asynchronous call
            ' of this operation shares one completion handler.
            If (Me.GetBuscarOrdenSelectAll_To_EntradaOperationCompleted Is Nothing) Then
                Me.GetBuscarOrdenSelectAll_To_EntradaOperationCompleted = AddressOf Me.OnGetBuscarOrdenSelectAll_To_EntradaOperationCompleted
            End If
            ' Returns at once. The outcome reaches
            ' OnGetBuscarOrdenSelectAll_To_EntradaOperationCompleted later, through the
            ' synchronization context captured by this call, and userState is carried into the
            ' event arguments.
            Me.InvokeAsync("GetBuscarOrdenSelectAll_To_Entrada", New Object(-1) {}, Me.GetBuscarOrdenSelectAll_To_EntradaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the parameterless order query. It follows the same pattern as the
        ''' handler above: no listeners means no event.
        ''' </summary>
        Private Sub OnGetBuscarOrdenSelectAll_To_EntradaOperationCompleted(ByVal arg As Object)
            ' Checks the event's backing field, so the cast and the allocation below happen only
            ' when at least one subscriber exists.
            If (Not (Me.GetBuscarOrdenSelectAll_To_EntradaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled travel with Results, so a faulted call raises this event
                ' instead of throwing on the callback thread.
                RaiseEvent GetBuscarOrdenSelectAll_To_EntradaCompleted(Me, New GetBuscarOrdenSelectAll_To_EntradaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadSerialesArticulosByEntradaAnular", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDisponibilidadSerialesArticulosByEntradaAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' Array positions bind to the operation's declared parameters by order, so NumDoc is
            ' sent as the single wrapped request parameter.
            Dim results() As Object = Me.Invoke("GetDisponibilidadSerialesArticulosByEntradaAnular", New Object() {NumDoc})
            ' Under a literal, wrapped binding the DataSet is rebuilt from the XML response
            ' element before this cast. A nil reply yields Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadSerialesArticulosByEntradaAnularAsync(ByVal NumDoc As String)
            ' Forwards with a Nothing user state. Completion is still reported through the event,
            ' just without a caller-supplied tag.
            Me.GetDisponibilidadSerialesArticulosByEntradaAnularAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadSerialesArticulosByEntradaAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' One delegate instance serves all calls of this operation. Creating it lazily avoids
            ' work for operations that are never called asynchronously.
            If (Me.GetDisponibilidadSerialesArticulosByEntradaAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadSerialesArticulosByEntradaAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadSerialesArticulosByEntradaAnularOperationCompleted
            End If
            ' Builds the same one-element argument array as the synchronous version, so both paths
            ' send identical requests for the same NumDoc.
            Me.InvokeAsync("GetDisponibilidadSerialesArticulosByEntradaAnular", New Object() {NumDoc}, Me.GetDisponibilidadSerialesArticulosByEntradaAnularOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class's completion data for the serial-availability query into its
        ''' typed event.
        ''' </summary>
        Private Sub OnGetDisponibilidadSerialesArticulosByEntradaAnularOperationCompleted(ByVal arg As Object)
            ' No subscriber means nothing is raised, and the result of the call is discarded.
            If (Not (Me.GetDisponibilidadSerialesArticulosByEntradaAnularCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is handed to the event-args class unchanged; extracting
                ' the DataSet is left to that class.
                RaiseEvent GetDisponibilidadSerialesArticulosByEntradaAnularCompleted(Me, New GetDisponibilidadSerialesArticulosByEntradaAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadLotesArticulosByEntradaAnular", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDisponibilidadLotesArticulosByEntradaAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' NumDoc is the only argument. A Nothing value is still placed in the array and sent,
            ' since no check is made here.
            Dim results() As Object = Me.Invoke("GetDisponibilidadLotesArticulosByEntradaAnular", New Object() {NumDoc})
            ' The first reply element is cast to DataSet. A reply of another type throws
            ' InvalidCastException in the caller's thread.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadLotesArticulosByEntradaAnularAsync(ByVal NumDoc As String)
            ' Convenience overload that supplies Nothing for userState.
            Me.GetDisponibilidadLotesArticulosByEntradaAnularAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadLotesArticulosByEntradaAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' The lazy assignment runs only on the first asynchronous call. Later calls find the
            ' field set and skip it.
            If (Me.GetDisponibilidadLotesArticulosByEntradaAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadLotesArticulosByEntradaAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadLotesArticulosByEntradaAnularOperationCompleted
            End If
            ' Non-blocking. The caller learns of success or failure only through
            ' GetDisponibilidadLotesArticulosByEntradaAnularCompleted.
            Me.InvokeAsync("GetDisponibilidadLotesArticulosByEntradaAnular", New Object() {NumDoc}, Me.GetDisponibilidadLotesArticulosByEntradaAnularOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the lot-availability query. The cast below assumes InvokeAsync
        ''' supplied InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OnGetDisponibilidadLotesArticulosByEntradaAnularOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDisponibilidadLotesArticulosByEntradaAnularCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is returned exactly as passed to the Async overload, letting a caller
                ' match overlapping calls if it gave each a distinct state object.
                RaiseEvent GetDisponibilidadLotesArticulosByEntradaAnularCompleted(Me, New GetDisponibilidadLotesArticulosByEntradaAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadUbicacionesArticulosByEntradaAnular", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDisponibilidadUbicacionesArticulosByEntradaAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' Sends NumDoc as the sole wrapped parameter and waits synchronously for the reply.
            Dim results() As Object = Me.Invoke("GetDisponibilidadUbicacionesArticulosByEntradaAnular", New Object() {NumDoc})
            ' A missing or nil return value becomes Nothing rather than an empty DataSet, so
            ' callers must test for Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadUbicacionesArticulosByEntradaAnularAsync(ByVal NumDoc As String)
            ' Delegates to the two-argument overload with Nothing as userState.
            Me.GetDisponibilidadUbicacionesArticulosByEntradaAnularAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadUbicacionesArticulosByEntradaAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Shared-delegate setup, done once per proxy instance for this operation.
            If (Me.GetDisponibilidadUbicacionesArticulosByEntradaAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadUbicacionesArticulosByEntradaAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadUbicacionesArticulosByEntradaAnularOperationCompleted
            End If
            ' Starts the request in the background. The delegate set just above receives the
            ' outcome.
            Me.InvokeAsync("GetDisponibilidadUbicacionesArticulosByEntradaAnular", New Object() {NumDoc}, Me.GetDisponibilidadUbicacionesArticulosByEntradaAnularOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the location-availability query.
        ''' </summary>
        Private Sub OnGetDisponibilidadUbicacionesArticulosByEntradaAnularOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached.
            If (Not (Me.GetDisponibilidadUbicacionesArticulosByEntradaAnularCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A cancelled call still reaches this line, with Cancelled set to True.
                RaiseEvent GetDisponibilidadUbicacionesArticulosByEntradaAnularCompleted(Me, New GetDisponibilidadUbicacionesArticulosByEntradaAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponibilidadExistenciaArticulosByEntradaAnular", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDisponibilidadExistenciaArticulosByEntradaAnular(ByVal NumDoc As String) As System.Data.DataSet
            ' Packs NumDoc into a one-element array matching the operation's single parameter.
            Dim results() As Object = Me.Invoke("GetDisponibilidadExistenciaArticulosByEntradaAnular", New Object() {NumDoc})
            ' Element 0 is the return value. Further elements would only exist for out parameters,
            ' and this operation declares none here.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadExistenciaArticulosByEntradaAnularAsync(ByVal NumDoc As String)
            ' Forwards with Nothing as userState.
            Me.GetDisponibilidadExistenciaArticulosByEntradaAnularAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDisponibilidadExistenciaArticulosByEntradaAnularAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Creates the completion delegate on first asynchronous use.
            If (Me.GetDisponibilidadExistenciaArticulosByEntradaAnularOperationCompleted Is Nothing) Then
                Me.GetDisponibilidadExistenciaArticulosByEntradaAnularOperationCompleted = AddressOf Me.OnGetDisponibilidadExistenciaArticulosByEntradaAnularOperationCompleted
            End If
            ' Queues the request and returns without waiting.
            Me.InvokeAsync("GetDisponibilidadExistenciaArticulosByEntradaAnular", New Object() {NumDoc}, Me.GetDisponibilidadExistenciaArticulosByEntradaAnularOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the stock-availability query.
        ''' </summary>
        Private Sub OnGetDisponibilidadExistenciaArticulosByEntradaAnularOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDisponibilidadExistenciaArticulosByEntradaAnularCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps all completion fields into the operation-specific event arguments.
                RaiseEvent GetDisponibilidadExistenciaArticulosByEntradaAnularCompleted(Me, New GetDisponibilidadExistenciaArticulosByEntradaAnularCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteEntradaPreliminarById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteEntradaPreliminarById(ByVal NumDoc As String) As String
            ' The deletion request is sent synchronously with NumDoc as its only parameter.
            Dim results() As Object = Me.Invoke("DeleteEntradaPreliminarById", New Object() {NumDoc})
            ' The service's string reply is returned as is. Nothing here interprets it, so callers
            ' decide what counts as success.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteEntradaPreliminarByIdAsync(ByVal NumDoc As String)
            ' Forwards with Nothing as userState.
            Me.DeleteEntradaPreliminarByIdAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteEntradaPreliminarByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Reuses one delegate across all asynchronous delete calls.
            If (Me.DeleteEntradaPreliminarByIdOperationCompleted Is Nothing) Then
                Me.DeleteEntradaPreliminarByIdOperationCompleted = AddressOf Me.OnDeleteEntradaPreliminarByIdOperationCompleted
            End If
            ' Non-blocking delete. The outcome arrives through
            ' DeleteEntradaPreliminarByIdCompleted.
            Me.InvokeAsync("DeleteEntradaPreliminarById", New Object() {NumDoc}, Me.DeleteEntradaPreliminarByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the preliminary-entry delete.
        ''' </summary>
        Private Sub OnDeleteEntradaPreliminarByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteEntradaPreliminarByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A service fault appears in Error instead of as a thrown exception.
                RaiseEvent DeleteEntradaPreliminarByIdCompleted(Me, New DeleteEntradaPreliminarByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificacionSerial_Articulo_EntradaPreliminar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificacionSerial_Articulo_EntradaPreliminar(ByVal CodArticulo As String, ByVal Serial As String) As System.Data.DataSet
            ' CodArticulo goes first and Serial second. For example, calling with "A" and "B"
            ' sends A as the first wrapped child element and B as the second, so swapping them
            ' changes the request.
            Dim results() As Object = Me.Invoke("GetVerificacionSerial_Articulo_EntradaPreliminar", New Object() {CodArticulo, Serial})
            ' The cast expects a DataSet. A nil reply gives Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionSerial_Articulo_EntradaPreliminarAsync(ByVal CodArticulo As String, ByVal Serial As String)
            ' Forwards both values plus a Nothing user state.
            Me.GetVerificacionSerial_Articulo_EntradaPreliminarAsync(CodArticulo, Serial, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionSerial_Articulo_EntradaPreliminarAsync(ByVal CodArticulo As String, ByVal Serial As String, ByVal userState As Object)
            ' Delegate setup on first asynchronous use.
            If (Me.GetVerificacionSerial_Articulo_EntradaPreliminarOperationCompleted Is Nothing) Then
                Me.GetVerificacionSerial_Articulo_EntradaPreliminarOperationCompleted = AddressOf Me.OnGetVerificacionSerial_Articulo_EntradaPreliminarOperationCompleted
            End If
            ' Uses the same argument order as the synchronous version: CodArticulo, then Serial.
            Me.InvokeAsync("GetVerificacionSerial_Articulo_EntradaPreliminar", New Object() {CodArticulo, Serial}, Me.GetVerificacionSerial_Articulo_EntradaPreliminarOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the serial check.
        ''' </summary>
        Private Sub OnGetVerificacionSerial_Articulo_EntradaPreliminarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerificacionSerial_Articulo_EntradaPreliminarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a subscriber exists, as guarded above.
                RaiseEvent GetVerificacionSerial_Articulo_EntradaPreliminarCompleted(Me, New GetVerificacionSerial_Articulo_EntradaPreliminarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificacionIMEI_Articulo_EntradaPreliminar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificacionIMEI_Articulo_EntradaPreliminar(ByVal CodArticulo As String, ByVal IMEI As String) As System.Data.DataSet
            ' Same two-argument shape as the serial check, with IMEI in position 1.
            Dim results() As Object = Me.Invoke("GetVerificacionIMEI_Articulo_EntradaPreliminar", New Object() {CodArticulo, IMEI})
            ' The first reply element is cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionIMEI_Articulo_EntradaPreliminarAsync(ByVal CodArticulo As String, ByVal IMEI As String)
            ' Forwards with a Nothing user state.
            Me.GetVerificacionIMEI_Articulo_EntradaPreliminarAsync(CodArticulo, IMEI, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionIMEI_Articulo_EntradaPreliminarAsync(ByVal CodArticulo As String, ByVal IMEI As String, ByVal userState As Object)
            ' Creates the delegate once per proxy instance.
            If (Me.GetVerificacionIMEI_Articulo_EntradaPreliminarOperationCompleted Is Nothing) Then
                Me.GetVerificacionIMEI_Articulo_EntradaPreliminarOperationCompleted = AddressOf Me.OnGetVerificacionIMEI_Articulo_EntradaPreliminarOperationCompleted
            End If
            ' CodArticulo and IMEI keep the synchronous order.
            Me.InvokeAsync("GetVerificacionIMEI_Articulo_EntradaPreliminar", New Object() {CodArticulo, IMEI}, Me.GetVerificacionIMEI_Articulo_EntradaPreliminarOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the IMEI check.
        ''' </summary>
        Private Sub OnGetVerificacionIMEI_Articulo_EntradaPreliminarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerificacionIMEI_Articulo_EntradaPreliminarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes all completion data through unchanged.
                RaiseEvent GetVerificacionIMEI_Articulo_EntradaPreliminarCompleted(Me, New GetVerificacionIMEI_Articulo_EntradaPreliminarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificarReferenciaEntradaDeMercancia", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificarReferenciaEntradaDeMercancia(ByVal NumReferencia As String, ByVal CodProveedor As String) As String
            ' NumReferencia is element 0 and CodProveedor element 1, matching the declared
            ' parameter order.
            Dim results() As Object = Me.Invoke("GetVerificarReferenciaEntradaDeMercancia", New Object() {NumReferencia, CodProveedor})
            ' The reply is a plain string cast from element 0. A nil reply becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerificarReferenciaEntradaDeMercanciaAsync(ByVal NumReferencia As String, ByVal CodProveedor As String)
            ' Supplies Nothing as userState.
            Me.GetVerificarReferenciaEntradaDeMercanciaAsync(NumReferencia, CodProveedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerificarReferenciaEntradaDeMercanciaAsync(ByVal NumReferencia As String, ByVal CodProveedor As String, ByVal userState As Object)
            ' Builds the shared completion delegate lazily.
            If (Me.GetVerificarReferenciaEntradaDeMercanciaOperationCompleted Is Nothing) Then
                Me.GetVerificarReferenciaEntradaDeMercanciaOperationCompleted = AddressOf Me.OnGetVerificarReferenciaEntradaDeMercanciaOperationCompleted
            End If
            ' Starts the reference check in the background.
            Me.InvokeAsync("GetVerificarReferenciaEntradaDeMercancia", New Object() {NumReferencia, CodProveedor}, Me.GetVerificarReferenciaEntradaDeMercanciaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the reference check.
        ''' </summary>
        Private Sub OnGetVerificarReferenciaEntradaDeMercanciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerificarReferenciaEntradaDeMercanciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event with the raw results.
                RaiseEvent GetVerificarReferenciaEntradaDeMercanciaCompleted(Me, New GetVerificarReferenciaEntradaDeMercanciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextAjusteInventarioNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextAjusteInventarioNumber() As String
            ' Sends no arguments, so each call asks the service anew. Nothing here caches or
            ' reserves the returned value between calls.
            Dim results() As Object = Me.Invoke("GetNextAjusteInventarioNumber", New Object(-1) {})
            ' The returned value is a String, cast from element 0.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextAjusteInventarioNumberAsync()
            ' Forwards with Nothing as userState.
            Me.GetNextAjusteInventarioNumberAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextAjusteInventarioNumberAsync(ByVal userState As Object)
            ' One delegate is reused for every asynchronous call of this operation.
            If (Me.GetNextAjusteInventarioNumberOperationCompleted Is Nothing) Then
                Me.GetNextAjusteInventarioNumberOperationCompleted = AddressOf Me.OnGetNextAjusteInventarioNumberOperationCompleted
            End If
            ' Sends an empty argument array, as the synchronous version does.
            Me.InvokeAsync("GetNextAjusteInventarioNumber", New Object(-1) {}, Me.GetNextAjusteInventarioNumberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the number request.
        ''' </summary>
        Private Sub OnGetNextAjusteInventarioNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextAjusteInventarioNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards Results, Error, Cancelled and UserState.
                RaiseEvent GetNextAjusteInventarioNumberCompleted(Me, New GetNextAjusteInventarioNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAjusteInventarioAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAjusteInventarioAll() As System.Data.DataSet
            ' A parameterless query that waits synchronously for the whole DataSet reply.
            Dim results() As Object = Me.Invoke("GetAjusteInventarioAll", New Object(-1) {})
            ' Casts the first reply element. A nil reply gives Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAjusteInventarioAllAsync()
            ' Forwards with Nothing as userState.
            Me.GetAjusteInventarioAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAjusteInventarioAllAsync(ByVal userState As Object)
            ' Creates the delegate on first use.
            If (Me.GetAjusteInventarioAllOperationCompleted Is Nothing) Then
                Me.GetAjusteInventarioAllOperationCompleted = AddressOf Me.OnGetAjusteInventarioAllOperationCompleted
            End If
            ' Non-blocking version of the same parameterless request.
            Me.InvokeAsync("GetAjusteInventarioAll", New Object(-1) {}, Me.GetAjusteInventarioAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the full adjustment listing.
        ''' </summary>
        Private Sub OnGetAjusteInventarioAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAjusteInventarioAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when listeners are attached.
                RaiseEvent GetAjusteInventarioAllCompleted(Me, New GetAjusteInventarioAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAjusteInventarioById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAjusteInventarioById(ByVal NumDoc As String) As System.Data.DataSet
            ' Sends NumDoc as the only parameter.
            Dim results() As Object = Me.Invoke("GetAjusteInventarioById", New Object() {NumDoc})
            ' The cast expects a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAjusteInventarioByIdAsync(ByVal NumDoc As String)
            ' Forwards with a Nothing user state.
            Me.GetAjusteInventarioByIdAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAjusteInventarioByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Shared-delegate setup.
            If (Me.GetAjusteInventarioByIdOperationCompleted Is Nothing) Then
                Me.GetAjusteInventarioByIdOperationCompleted = AddressOf Me.OnGetAjusteInventarioByIdOperationCompleted
            End If
            ' Queues the lookup and returns at once.
            Me.InvokeAsync("GetAjusteInventarioById", New Object() {NumDoc}, Me.GetAjusteInventarioByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the lookup by NumDoc.
        ''' </summary>
        Private Sub OnGetAjusteInventarioByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAjusteInventarioByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion fields into the typed event arguments.
                RaiseEvent GetAjusteInventarioByIdCompleted(Me, New GetAjusteInventarioByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateAjusteInventario", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateAjusteInventario(ByVal DatosAjusteMercancia As System.Data.DataSet, ByVal NumDocPreliminar As String) As String()
            ' The DataSet is serialized into the request as element 0, followed by
            ' NumDocPreliminar as element 1.
            Dim results() As Object = Me.Invoke("CreateUpdateAjusteInventario", New Object() {DatosAjusteMercancia, NumDocPreliminar})
            ' The reply is cast to a String array. A reply of any other type throws
            ' InvalidCastException, and a nil reply gives Nothing.
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateAjusteInventarioAsync(ByVal DatosAjusteMercancia As System.Data.DataSet, ByVal NumDocPreliminar As String)
            ' Forwards both arguments plus a Nothing user state.
            Me.CreateUpdateAjusteInventarioAsync(DatosAjusteMercancia, NumDocPreliminar, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateAjusteInventarioAsync(ByVal DatosAjusteMercancia As System.Data.DataSet, ByVal NumDocPreliminar As String, ByVal userState As Object)
            ' Creates the completion delegate once per proxy instance.
            If (Me.CreateUpdateAjusteInventarioOperationCompleted Is Nothing) Then
                Me.CreateUpdateAjusteInventarioOperationCompleted = AddressOf Me.OnCreateUpdateAjusteInventarioOperationCompleted
            End If
            ' The DataSet passed here is the one serialized when the request is written, so later
            ' changes by the caller may race with sending.
            Me.InvokeAsync("CreateUpdateAjusteInventario", New Object() {DatosAjusteMercancia, NumDocPreliminar}, Me.CreateUpdateAjusteInventarioOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the save call.
        ''' </summary>
        Private Sub OnCreateUpdateAjusteInventarioOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateAjusteInventarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String-array result stays inside Results until the event-args class extracts
                ' it.
                RaiseEvent CreateUpdateAjusteInventarioCompleted(Me, New CreateUpdateAjusteInventarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteAjusteInventarioPreliminarById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteAjusteInventarioPreliminarById(ByVal NumDoc As String) As String
            ' Sends NumDoc and waits for the service's string reply.
            Dim results() As Object = Me.Invoke("DeleteAjusteInventarioPreliminarById", New Object() {NumDoc})
            ' Returns the reply uninterpreted. A nil reply becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteAjusteInventarioPreliminarByIdAsync(ByVal NumDoc As String)
            ' Forwards with Nothing as userState to the two-argument overload, which starts the
            ' asynchronous delete.
            Me.DeleteAjusteInventarioPreliminarByIdAsync(NumDoc, Nothing)
        End Sub
        
    End Class
    
End Namespace
