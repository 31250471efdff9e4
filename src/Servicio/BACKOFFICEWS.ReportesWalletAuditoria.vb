' Calls a remote SOAP back-office service for promotion listings, wallet and transaction reports,
' pending documents, audit records, account numbering and account lookup, mostly returning DataSet
' results. Each operation has a blocking function that passes its arguments to the base Invoke and
' casts the first result. Each operation also has two asynchronous overloads that pass the same
' arguments to InvokeAsync. The async path caches one callback delegate per operation. When the
' base class finishes a call, that callback wraps the outcome in an operation-specific event
' argument and raises the matching Completed event only when a handler is attached. The operation
' name strings must match the synchronous method names, because the base class looks up the SOAP
' metadata by that name.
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
        
        '''<remarks/>
        Private Sub OnGetCotizacionLineSeleccionNewOperationCompleted(ByVal arg As Object)
            ' Runs as the SendOrPostCallback for this operation's asynchronous call. VB keeps an
            ' event's handlers in a backing field named after the event plus "Event", and that
            ' field is Nothing while no handler is subscribed. In that case the outcome is dropped
            ' quietly instead of building event arguments that nobody would read.
            If (Not (Me.GetCotizacionLineSeleccionNewCompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs boxed as Object,
                ' so the narrowing CType is needed before its Results, Error, Cancelled and
                ' UserState can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are forwarded unchanged. Handlers should therefore check Error
                ' and Cancelled before using the result, and can use UserState to match this
                ' completion to the call that started it.
                RaiseEvent GetCotizacionLineSeleccionNewCompleted(Me, New GetCotizacionLineSeleccionNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoPromocionesActivas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoPromocionesActivas() As System.Data.DataSet
            ' New Object(-1) {} declares an array with upper bound -1, which is an empty array
            ' with zero elements, because this operation takes no parameters. Invoke blocks the
            ' calling thread until the response arrives or the Timeout elapses. A SOAP fault or
            ' transport failure surfaces as an exception, not as a return value.
            Dim results() As Object = Me.Invoke("GetListadoPromocionesActivas", New Object(-1) {})
            ' Invoke returns an array whose element 0 is the operation's return value, followed by
            ' any out values. If that element is Nothing, CType yields Nothing, so callers must
            ' allow for a Nothing DataSet. An element of another type would raise
            ' InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoPromocionesActivasAsync()
            ' Passing Nothing as userState means several pending calls of this operation cannot be
            ' told apart by UserState when their Completed events fire.
            Me.GetListadoPromocionesActivasAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoPromocionesActivasAsync(ByVal userState As Object)
            ' The delegate is created only on the first asynchronous call and then kept in the
            ' field, so later calls reuse one callback instead of allocating a new one each time.
            ' The check and the assignment are not synchronized, but two racing threads would both
            ' store equivalent delegates.
            If (Me.GetListadoPromocionesActivasOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance's handler, so the completion later raises its
                ' event from the same client object that started the call.
                Me.GetListadoPromocionesActivasOperationCompleted = AddressOf Me.OnGetListadoPromocionesActivasOperationCompleted
            End If
            ' InvokeAsync returns at once and does the request on a background thread. The
            ' completion callback is posted through the synchronization context that was current
            ' when this method ran, for example a UI thread. A non-Nothing userState is the key
            ' used by CancelAsync, and starting another call with a userState that is still
            ' pending makes the base class throw.
            Me.InvokeAsync("GetListadoPromocionesActivas", New Object(-1) {}, Me.GetListadoPromocionesActivasOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetListadoPromocionesActivasOperationCompleted(ByVal arg As Object)
            ' Same guard as the other completion handlers: when nobody has subscribed to
            ' GetListadoPromocionesActivasCompleted, no event arguments are built.
            If (Not (Me.GetListadoPromocionesActivasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The constructed event-args object receives the raw Results array. Reading the
                ' typed result is left to that class, so this method never touches Results itself.
                RaiseEvent GetListadoPromocionesActivasCompleted(Me, New GetListadoPromocionesActivasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoPromocionesActivasDetalle", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoPromocionesActivasDetalle(ByVal CodPromo As String, ByVal CodGrupoPromo As String) As System.Data.DataSet
            ' The array lists the arguments in the same order as the method's parameters. The base
            ' class serializes them by position against this method's signature, so swapping
            ' CodPromo and CodGrupoPromo here would send each value under the other's element name
            ' with no compile-time or run-time error.
            Dim results() As Object = Me.Invoke("GetListadoPromocionesActivasDetalle", New Object() {CodPromo, CodGrupoPromo})
            ' As in the other DataSet operations, the service's first result is cast directly,
            ' with no check for empty tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoPromocionesActivasDetalleAsync(ByVal CodPromo As String, ByVal CodGrupoPromo As String)
            ' Delegates to the full overload with a Nothing userState, so both async entry points
            ' share one code path and one cached callback.
            Me.GetListadoPromocionesActivasDetalleAsync(CodPromo, CodGrupoPromo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoPromocionesActivasDetalleAsync(ByVal CodPromo As String, ByVal CodGrupoPromo As String, ByVal userState As Object)
            If (Me.GetListadoPromocionesActivasDetalleOperationCompleted Is Nothing) Then
                Me.GetListadoPromocionesActivasDetalleOperationCompleted = AddressOf Me.OnGetListadoPromocionesActivasDetalleOperationCompleted
            End If
            ' This array must mirror the one in GetListadoPromocionesActivasDetalle exactly,
            ' because InvokeAsync resolves the same method metadata from the name string.
            Me.InvokeAsync("GetListadoPromocionesActivasDetalle", New Object() {CodPromo, CodGrupoPromo}, Me.GetListadoPromocionesActivasDetalleOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetListadoPromocionesActivasDetalleOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoPromocionesActivasDetalleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoPromocionesActivasDetalleCompleted(Me, New GetListadoPromocionesActivasDetalleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoPromocionesActivasByArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoPromocionesActivasByArticulo(ByVal CodArticulo As String) As System.Data.DataSet
            ' CodArticulo is forwarded as given. This client does not trim, validate or reject an
            ' empty or Nothing string before sending it.
            Dim results() As Object = Me.Invoke("GetListadoPromocionesActivasByArticulo", New Object() {CodArticulo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoPromocionesActivasByArticuloAsync(ByVal CodArticulo As String)
            Me.GetListadoPromocionesActivasByArticuloAsync(CodArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoPromocionesActivasByArticuloAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.GetListadoPromocionesActivasByArticuloOperationCompleted Is Nothing) Then
                Me.GetListadoPromocionesActivasByArticuloOperationCompleted = AddressOf Me.OnGetListadoPromocionesActivasByArticuloOperationCompleted
            End If
            ' Arguments are copied into a new array at call time. Reassigning the caller's
            ' variable after this returns does not change the pending request.
            Me.InvokeAsync("GetListadoPromocionesActivasByArticulo", New Object() {CodArticulo}, Me.GetListadoPromocionesActivasByArticuloOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetListadoPromocionesActivasByArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoPromocionesActivasByArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the context captured by InvokeAsync, so handlers that update UI
                ' controls may run on the thread that started the call rather than on a worker
                ' thread.
                RaiseEvent GetListadoPromocionesActivasByArticuloCompleted(Me, New GetListadoPromocionesActivasByArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteGiftCars", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteGiftCars(ByVal CodCliente As String, ByVal Asignada As String, ByVal Estado As String) As System.Data.DataSet
            ' Asignada and Estado are plain strings. This method does not map or check them, so
            ' whatever text the caller passes is exactly what is sent.
            Dim results() As Object = Me.Invoke("GetReporteGiftCars", New Object() {CodCliente, Asignada, Estado})
            ' A Nothing result here comes straight from the deserialized response. This method
            ' adds no fallback and no empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReporteGiftCarsAsync(ByVal CodCliente As String, ByVal Asignada As String, ByVal Estado As String)
            Me.GetReporteGiftCarsAsync(CodCliente, Asignada, Estado, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReporteGiftCarsAsync(ByVal CodCliente As String, ByVal Asignada As String, ByVal Estado As String, ByVal userState As Object)
            If (Me.GetReporteGiftCarsOperationCompleted Is Nothing) Then
                Me.GetReporteGiftCarsOperationCompleted = AddressOf Me.OnGetReporteGiftCarsOperationCompleted
            End If
            ' The three filters are sent in the same CodCliente, Asignada, Estado order as in the
            ' blocking call. Changing the order in only one of the two places would make the sync
            ' and async paths send different requests.
            Me.InvokeAsync("GetReporteGiftCars", New Object() {CodCliente, Asignada, Estado}, Me.GetReporteGiftCarsOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetReporteGiftCarsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteGiftCarsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Failure appears in invokeArgs.Error rather than as a thrown exception, because
                ' an asynchronous call has no caller stack left to throw into.
                RaiseEvent GetReporteGiftCarsCompleted(Me, New GetReporteGiftCarsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteWallets", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteWallets(ByVal CodCliente As String, ByVal Estatus As String, ByVal Moneda As String, ByVal GrpWallet As String, ByVal Id_Usuario As String) As System.Data.DataSet
            ' Five filter strings are sent in this order: CodCliente, Estatus, Moneda, GrpWallet,
            ' Id_Usuario. For example, the arguments ("C1", "A", "X", "G1", "u1") build the array
            ' {"C1","A","X","G1","u1"}, and element 0 of the reply becomes the returned DataSet.
            Dim results() As Object = Me.Invoke("GetReporteWallets", New Object() {CodCliente, Estatus, Moneda, GrpWallet, Id_Usuario})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReporteWalletsAsync(ByVal CodCliente As String, ByVal Estatus As String, ByVal Moneda As String, ByVal GrpWallet As String, ByVal Id_Usuario As String)
            Me.GetReporteWalletsAsync(CodCliente, Estatus, Moneda, GrpWallet, Id_Usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReporteWalletsAsync(ByVal CodCliente As String, ByVal Estatus As String, ByVal Moneda As String, ByVal GrpWallet As String, ByVal Id_Usuario As String, ByVal userState As Object)
            If (Me.GetReporteWalletsOperationCompleted Is Nothing) Then
                Me.GetReporteWalletsOperationCompleted = AddressOf Me.OnGetReporteWalletsOperationCompleted
            End If
            ' The five string references are captured in the array when the call starts. Strings
            ' are immutable, so the request cannot see later changes made by the caller.
            Me.InvokeAsync("GetReporteWallets", New Object() {CodCliente, Estatus, Moneda, GrpWallet, Id_Usuario}, Me.GetReporteWalletsOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetReporteWalletsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteWalletsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like the other completion handlers, this one does nothing when the event has no
                ' subscribers. An error from an unobserved call is therefore lost, not rethrown.
                RaiseEvent GetReporteWalletsCompleted(Me, New GetReporteWalletsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetHistoricoTransaccionesWallets", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHistoricoTransaccionesWallets(ByVal CodWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFecha As Boolean, ByVal TipoTransaccion As String) As System.Data.DataSet
            ' FechaInicio and FechaFin are Date values, so they can never be Nothing. A Date left
            ' uninitialized is sent as DateTime.MinValue. PorFecha is boxed into the array as a
            ' Boolean. This method does not compare the two dates, so a start date later than the
            ' end date is sent as is.
            Dim results() As Object = Me.Invoke("GetHistoricoTransaccionesWallets", New Object() {CodWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetHistoricoTransaccionesWalletsAsync(ByVal CodWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFecha As Boolean, ByVal TipoTransaccion As String)
            ' The Date and Boolean arguments are copied by value into the forwarded call, so they
            ' cannot change before the request is built.
            Me.GetHistoricoTransaccionesWalletsAsync(CodWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetHistoricoTransaccionesWalletsAsync(ByVal CodWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFecha As Boolean, ByVal TipoTransaccion As String, ByVal userState As Object)
            If (Me.GetHistoricoTransaccionesWalletsOperationCompleted Is Nothing) Then
                Me.GetHistoricoTransaccionesWalletsOperationCompleted = AddressOf Me.OnGetHistoricoTransaccionesWalletsOperationCompleted
            End If
            ' The five values must stay in the same order as the blocking method's parameters, for
            ' the same positional-serialization reason as the synchronous call.
            Me.InvokeAsync("GetHistoricoTransaccionesWallets", New Object() {CodWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion}, Me.GetHistoricoTransaccionesWalletsOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetHistoricoTransaccionesWalletsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetHistoricoTransaccionesWalletsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event argument type is specific to this operation, so a handler cannot be
                ' shared with the group variant without accepting a common base type.
                RaiseEvent GetHistoricoTransaccionesWalletsCompleted(Me, New GetHistoricoTransaccionesWalletsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetHistoricoTransaccionesGrupoWallets", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHistoricoTransaccionesGrupoWallets(ByVal GrpWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFecha As Boolean, ByVal TipoTransaccion As String) As System.Data.DataSet
            ' Same parameter list as GetHistoricoTransaccionesWallets, except that GrpWallet takes
            ' the first position in place of CodWallet. Both methods depend on positional
            ' serialization, so each array must stay aligned with its own signature.
            Dim results() As Object = Me.Invoke("GetHistoricoTransaccionesGrupoWallets", New Object() {GrpWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetHistoricoTransaccionesGrupoWalletsAsync(ByVal GrpWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFecha As Boolean, ByVal TipoTransaccion As String)
            Me.GetHistoricoTransaccionesGrupoWalletsAsync(GrpWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetHistoricoTransaccionesGrupoWalletsAsync(ByVal GrpWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFecha As Boolean, ByVal TipoTransaccion As String, ByVal userState As Object)
            If (Me.GetHistoricoTransaccionesGrupoWalletsOperationCompleted Is Nothing) Then
                Me.GetHistoricoTransaccionesGrupoWalletsOperationCompleted = AddressOf Me.OnGetHistoricoTransaccionesGrupoWalletsOperationCompleted
            End If
            ' Date values are sent as whatever the caller built. No time-of-day or time-zone
            ' adjustment happens in this client.
            Me.InvokeAsync("GetHistoricoTransaccionesGrupoWallets", New Object() {GrpWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion}, Me.GetHistoricoTransaccionesGrupoWalletsOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetHistoricoTransaccionesGrupoWalletsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetHistoricoTransaccionesGrupoWalletsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHistoricoTransaccionesGrupoWalletsCompleted(Me, New GetHistoricoTransaccionesGrupoWalletsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaTransaccionesWallets", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaTransaccionesWallets(ByVal CodWallet As String, ByVal GrpWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFecha As Boolean, ByVal TipoTransaccion As String, ByVal Id_Usuario As String) As System.Data.DataSet
            ' Seven values are sent in order: CodWallet, GrpWallet, FechaInicio, FechaFin,
            ' PorFecha, TipoTransaccion, Id_Usuario. Both codes are always included, so a caller
            ' that filters by only one must still pass something, even Nothing, for the other.
            Dim results() As Object = Me.Invoke("GetListaTransaccionesWallets", New Object() {CodWallet, GrpWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion, Id_Usuario})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListaTransaccionesWalletsAsync(ByVal CodWallet As String, ByVal GrpWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFecha As Boolean, ByVal TipoTransaccion As String, ByVal Id_Usuario As String)
            Me.GetListaTransaccionesWalletsAsync(CodWallet, GrpWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion, Id_Usuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListaTransaccionesWalletsAsync(ByVal CodWallet As String, ByVal GrpWallet As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFecha As Boolean, ByVal TipoTransaccion As String, ByVal Id_Usuario As String, ByVal userState As Object)
            If (Me.GetListaTransaccionesWalletsOperationCompleted Is Nothing) Then
                Me.GetListaTransaccionesWalletsOperationCompleted = AddressOf Me.OnGetListaTransaccionesWalletsOperationCompleted
            End If
            ' With eight parameters, this is the widest async overload in the file. Adding or
            ' reordering a parameter means changing this array, the blocking method's array and
            ' the short overload together.
            Me.InvokeAsync("GetListaTransaccionesWallets", New Object() {CodWallet, GrpWallet, FechaInicio, FechaFin, PorFecha, TipoTransaccion, Id_Usuario}, Me.GetListaTransaccionesWalletsOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetListaTransaccionesWalletsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListaTransaccionesWalletsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListaTransaccionesWalletsCompleted(Me, New GetListaTransaccionesWalletsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoDocumentosPorIntegrar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoDocumentosPorIntegrar(ByVal TipoDoc As String, ByVal Sucursal As String) As System.Data.DataSet
            ' TipoDoc and Sucursal are forwarded unchanged as the operation's only two inputs.
            Dim results() As Object = Me.Invoke("GetListadoDocumentosPorIntegrar", New Object() {TipoDoc, Sucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoDocumentosPorIntegrarAsync(ByVal TipoDoc As String, ByVal Sucursal As String)
            Me.GetListadoDocumentosPorIntegrarAsync(TipoDoc, Sucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoDocumentosPorIntegrarAsync(ByVal TipoDoc As String, ByVal Sucursal As String, ByVal userState As Object)
            If (Me.GetListadoDocumentosPorIntegrarOperationCompleted Is Nothing) Then
                Me.GetListadoDocumentosPorIntegrarOperationCompleted = AddressOf Me.OnGetListadoDocumentosPorIntegrarOperationCompleted
            End If
            ' Uses the cached GetListadoDocumentosPorIntegrarOperationCompleted callback, so only
            ' OnGetListadoDocumentosPorIntegrarOperationCompleted can raise this operation's
            ' Completed event.
            Me.InvokeAsync("GetListadoDocumentosPorIntegrar", New Object() {TipoDoc, Sucursal}, Me.GetListadoDocumentosPorIntegrarOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetListadoDocumentosPorIntegrarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoDocumentosPorIntegrarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoDocumentosPorIntegrarCompleted(Me, New GetListadoDocumentosPorIntegrarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateAuditoria", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateAuditoria(ByVal IdUsuario As String, ByVal Fecha As Date, ByVal Modulo As String, ByVal Accion As String, ByVal TipoAccion As String, ByVal AprobadoPor As String) As String
            ' Returns a String rather than a DataSet. Fecha comes from the caller and is not taken
            ' from the clock here, so the Date sent is exactly the one the caller chose.
            Dim results() As Object = Me.Invoke("CreateAuditoria", New Object() {IdUsuario, Fecha, Modulo, Accion, TipoAccion, AprobadoPor})
            ' The returned string is cast directly. If the response carries no value, the result
            ' is Nothing, so callers comparing it should allow for that.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateAuditoriaAsync(ByVal IdUsuario As String, ByVal Fecha As Date, ByVal Modulo As String, ByVal Accion As String, ByVal TipoAccion As String, ByVal AprobadoPor As String)
            Me.CreateAuditoriaAsync(IdUsuario, Fecha, Modulo, Accion, TipoAccion, AprobadoPor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateAuditoriaAsync(ByVal IdUsuario As String, ByVal Fecha As Date, ByVal Modulo As String, ByVal Accion As String, ByVal TipoAccion As String, ByVal AprobadoPor As String, ByVal userState As Object)
            If (Me.CreateAuditoriaOperationCompleted Is Nothing) Then
                Me.CreateAuditoriaOperationCompleted = AddressOf Me.OnCreateAuditoriaOperationCompleted
            End If
            ' CreateAuditoriaAsync only starts the request, so the remote call may still be
            ' running when the caller moves on. A caller that needs it finished first must use
            ' CreateAuditoria or wait for CreateAuditoriaCompleted.
            Me.InvokeAsync("CreateAuditoria", New Object() {IdUsuario, Fecha, Modulo, Accion, TipoAccion, AprobadoPor}, Me.CreateAuditoriaOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnCreateAuditoriaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateAuditoriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler sees the service's string result only through this event argument. The
                ' same object also carries any exception from the call.
                RaiseEvent CreateAuditoriaCompleted(Me, New CreateAuditoriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAuditoriaSistema", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAuditoriaSistema(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal TipoAccion As String) As System.Data.DataSet
            ' Takes the date range first and TipoAccion last. The array order follows that
            ' signature, and both Date values are boxed when placed in the Object array.
            Dim results() As Object = Me.Invoke("GetAuditoriaSistema", New Object() {FechaInicio, FechaFin, TipoAccion})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAuditoriaSistemaAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal TipoAccion As String)
            Me.GetAuditoriaSistemaAsync(FechaInicio, FechaFin, TipoAccion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAuditoriaSistemaAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal TipoAccion As String, ByVal userState As Object)
            If (Me.GetAuditoriaSistemaOperationCompleted Is Nothing) Then
                Me.GetAuditoriaSistemaOperationCompleted = AddressOf Me.OnGetAuditoriaSistemaOperationCompleted
            End If
            ' The async request captures FechaInicio, FechaFin and TipoAccion at this point, in
            ' the same order as the blocking call.
            Me.InvokeAsync("GetAuditoriaSistema", New Object() {FechaInicio, FechaFin, TipoAccion}, Me.GetAuditoriaSistemaOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetAuditoriaSistemaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAuditoriaSistemaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAuditoriaSistemaCompleted(Me, New GetAuditoriaSistemaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAuditoriaSistemaTipoAccionALL", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAuditoriaSistemaTipoAccionALL() As System.Data.DataSet
            ' Takes no parameters, so the empty array is sent and the whole result depends on the
            ' service alone.
            Dim results() As Object = Me.Invoke("GetAuditoriaSistemaTipoAccionALL", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAuditoriaSistemaTipoAccionALLAsync()
            Me.GetAuditoriaSistemaTipoAccionALLAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAuditoriaSistemaTipoAccionALLAsync(ByVal userState As Object)
            If (Me.GetAuditoriaSistemaTipoAccionALLOperationCompleted Is Nothing) Then
                Me.GetAuditoriaSistemaTipoAccionALLOperationCompleted = AddressOf Me.OnGetAuditoriaSistemaTipoAccionALLOperationCompleted
            End If
            ' Each call starts a separate request. This class keeps no copy of an earlier result,
            ' so repeated calls always go back to the service.
            Me.InvokeAsync("GetAuditoriaSistemaTipoAccionALL", New Object(-1) {}, Me.GetAuditoriaSistemaTipoAccionALLOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetAuditoriaSistemaTipoAccionALLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAuditoriaSistemaTipoAccionALLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAuditoriaSistemaTipoAccionALLCompleted(Me, New GetAuditoriaSistemaTipoAccionALLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextCuentaNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextCuentaNumber() As String
            ' Returns the service's string result. Each call is a new round trip and nothing is
            ' cached here, so two calls may get different values, depending entirely on the
            ' service.
            Dim results() As Object = Me.Invoke("GetNextCuentaNumber", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextCuentaNumberAsync()
            Me.GetNextCuentaNumberAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextCuentaNumberAsync(ByVal userState As Object)
            If (Me.GetNextCuentaNumberOperationCompleted Is Nothing) Then
                Me.GetNextCuentaNumberOperationCompleted = AddressOf Me.OnGetNextCuentaNumberOperationCompleted
            End If
            ' An empty argument array is sent, so the only per-call data is userState, which stays
            ' on the client and is never sent to the service.
            Me.InvokeAsync("GetNextCuentaNumber", New Object(-1) {}, Me.GetNextCuentaNumberOperationCompleted, userState)
        End Sub
        
        '''<remarks/>
        Private Sub OnGetNextCuentaNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextCuentaNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result reaches handlers only through the event arguments, after
                ' checking that a handler exists.
                RaiseEvent GetNextCuentaNumberCompleted(Me, New GetNextCuentaNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBuscarCtaMerchant", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBuscarCtaMerchant(ByVal Codigo As String) As System.Data.DataSet
            ' Codigo is the only input and is sent as given. The first result of the reply is cast
            ' to DataSet.
            Dim results() As Object = Me.Invoke("GetBuscarCtaMerchant", New Object() {Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBuscarCtaMerchantAsync(ByVal Codigo As String)
            ' Like every short async overload here, this one forwards with a Nothing userState, so
            ' such calls share no distinguishing token.
            Me.GetBuscarCtaMerchantAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBuscarCtaMerchantAsync(ByVal Codigo As String, ByVal userState As Object)
            ' The callback field is filled on first use, as in the other operations, and reused by
            ' later calls of GetBuscarCtaMerchantAsync.
            If (Me.GetBuscarCtaMerchantOperationCompleted Is Nothing) Then
                Me.GetBuscarCtaMerchantOperationCompleted = AddressOf Me.OnGetBuscarCtaMerchantOperationCompleted
            End If
            ' The request is queued with the cached callback and the caller's userState. The
            ' outcome arrives later through that callback, not as a return value.
            Me.InvokeAsync("GetBuscarCtaMerchant", New Object() {Codigo}, Me.GetBuscarCtaMerchantOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
