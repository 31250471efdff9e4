' Client-side calls to a SOAP web service for stock replenishment, sales queries, payments, combos
' and promotions, written as more members of a partial class built on SoapHttpClientProtocol. Each
' remote operation comes in three forms. A blocking function passes its arguments to Invoke and
' casts the first element of the reply. Two async overloads start the same call through
' InvokeAsync. A private completion handler turns the base class's InvokeCompletedEventArgs into a
' typed args object and raises the matching Completed event. The async path keeps one cached
' callback delegate per operation in a class field, created on the first async call and reused
' after that.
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
        ''' Callback given to InvokeAsync for the replenishment delete call; the base class calls it
        ''' with an InvokeCompletedEventArgs boxed as Object, so the cast below only holds for that
        ''' path.
        ''' </summary>
        Private Sub OnDeleteReposicionOperationCompleted(ByVal arg As Object)
            ' DeleteReposicionCompletedEvent is the hidden backing delegate that Visual Basic
            ' makes for the DeleteReposicionCompleted event; when no handler is attached, the
            ' result, error and cancel flag are dropped without notice.
            If (Not (Me.DeleteReposicionCompletedEvent) Is Nothing) Then
                ' Results holds the reply's return value at index 0, and Error holds any SOAP or
                ' transport failure; on the async path these are not thrown.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four pieces pass through unchanged, so subscribers can compare UserState
                ' with the state they gave when they started the call.
                RaiseEvent DeleteReposicionCompleted(Me, New DeleteReposicionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The string given to Invoke must name this method exactly, because the base class uses
        ''' that name to find the method's SOAP metadata; renaming the function without changing the
        ''' string breaks the call.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDiferenciaFechaReposicion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDiferenciaFechaReposicion(ByVal Articulo As String) As Date
            ' The array holds the parameters in the order they are declared; a one-element array
            ' here sends the article code as the only wrapped parameter.
            Dim results() As Object = Me.Invoke("GetDiferenciaFechaReposicion", New Object() {Articulo})
            ' With Option Strict Off, CType goes through the runtime conversion, so a Nothing
            ' result becomes the default Date (midnight of 1 January year 1) and not an exception;
            ' callers cannot tell that apart from a real answer.
            Return CType(results(0),Date)
        End Function
        
        ''' <summary>
        ''' Shorthand that starts the call with no user state, which leaves subscribers no way to
        ''' tell apart several of these calls if more than one is running.
        ''' </summary>
        Public Overloads Sub GetDiferenciaFechaReposicionAsync(ByVal Articulo As String)
            Me.GetDiferenciaFechaReposicionAsync(Articulo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking. A non-Nothing userState must be unique among the
        ''' calls still pending on this instance, because the base class rejects a state that is
        ''' already in use.
        ''' </summary>
        Public Overloads Sub GetDiferenciaFechaReposicionAsync(ByVal Articulo As String, ByVal userState As Object)
            ' The delegate is built only once per instance and then reused, so every async call of
            ' this operation goes to the same handler.
            If (Me.GetDiferenciaFechaReposicionOperationCompleted Is Nothing) Then
                Me.GetDiferenciaFechaReposicionOperationCompleted = AddressOf Me.OnGetDiferenciaFechaReposicionOperationCompleted
            End If
            ' Returns at once; the reply, or any fault, arrives later through the completion
            ' handler, marshalled through the synchronization context captured when the call began
            ' (the UI thread in a forms application).
            Me.InvokeAsync("GetDiferenciaFechaReposicion", New Object() {Articulo}, Me.GetDiferenciaFechaReposicionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the date query; it has the same shape as the delete handler
        ''' above, but with args typed for a Date result.
        ''' </summary>
        Private Sub OnGetDiferenciaFechaReposicionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDiferenciaFechaReposicionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object is built from the untyped Results array; reading its
                ' result after a failure or cancel is left to that class.
                RaiseEvent GetDiferenciaFechaReposicionCompleted(Me, New GetDiferenciaFechaReposicionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Creates or updates a replenishment record with eight values and returns the service's
        ''' string reply; a SOAP fault comes back as an exception from Invoke and not as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateReposicion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateReposicion(ByVal Codigo As String, ByVal CodigoBarra As String, ByVal Descripcion As String, ByVal Cantidad As Decimal, ByVal CantDias As Decimal, ByVal Enviado As Boolean, ByVal FechaReposicion As Date, ByVal Usuario As String) As String
            ' The order of the values in the array must match the order of the parameters in the
            ' signature; swapping Cantidad and CantDias, both Decimal, would still compile but
            ' would send each value under the other's element.
            Dim results() As Object = Me.Invoke("CreateUpdateReposicion", New Object() {Codigo, CodigoBarra, Descripcion, Cantidad, CantDias, Enviado, FechaReposicion, Usuario})
            ' The string comes back as given by the service; this code does not read it, so
            ' whether it is a message or a code is up to the caller.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state and relies on the nine-argument overload below for the
        ''' delegate setup.
        ''' </summary>
        Public Overloads Sub CreateUpdateReposicionAsync(ByVal Codigo As String, ByVal CodigoBarra As String, ByVal Descripcion As String, ByVal Cantidad As Decimal, ByVal CantDias As Decimal, ByVal Enviado As Boolean, ByVal FechaReposicion As Date, ByVal Usuario As String)
            Me.CreateUpdateReposicionAsync(Codigo, CodigoBarra, Descripcion, Cantidad, CantDias, Enviado, FechaReposicion, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same eight values as the blocking call, plus a state object that is returned unchanged
        ''' in the completed event args.
        ''' </summary>
        Public Overloads Sub CreateUpdateReposicionAsync(ByVal Codigo As String, ByVal CodigoBarra As String, ByVal Descripcion As String, ByVal Cantidad As Decimal, ByVal CantDias As Decimal, ByVal Enviado As Boolean, ByVal FechaReposicion As Date, ByVal Usuario As String, ByVal userState As Object)
            If (Me.CreateUpdateReposicionOperationCompleted Is Nothing) Then
                Me.CreateUpdateReposicionOperationCompleted = AddressOf Me.OnCreateUpdateReposicionOperationCompleted
            End If
            ' The argument array is built fresh on each call, so later changes to the caller's
            ' variables do not affect a request that is already sent.
            Me.InvokeAsync("CreateUpdateReposicion", New Object() {Codigo, CodigoBarra, Descripcion, Cantidad, CantDias, Enviado, FechaReposicion, Usuario}, Me.CreateUpdateReposicionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the create-or-update outcome to CreateUpdateReposicionCompleted subscribers, or
        ''' drops it if there are none.
        ''' </summary>
        Private Sub OnCreateUpdateReposicionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateReposicionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateReposicionCompleted(Me, New CreateUpdateReposicionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the code and a new quantity, a narrower update than CreateUpdateReposicion,
        ''' and returns the service's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateReposicion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateReposicion(ByVal Codigo As String, ByVal Cantidad As Decimal) As String
            ' Two-element argument array: index 0 is Codigo and index 1 is Cantidad, matching the
            ' order of the parameters.
            Dim results() As Object = Me.Invoke("UpdateReposicion", New Object() {Codigo, Cantidad})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that starts the update with a Nothing user state.
        ''' </summary>
        Public Overloads Sub UpdateReposicionAsync(ByVal Codigo As String, ByVal Cantidad As Decimal)
            Me.UpdateReposicionAsync(Codigo, Cantidad, Nothing)
        End Sub
        
        Public Overloads Sub UpdateReposicionAsync(ByVal Codigo As String, ByVal Cantidad As Decimal, ByVal userState As Object)
            If (Me.UpdateReposicionOperationCompleted Is Nothing) Then
                Me.UpdateReposicionOperationCompleted = AddressOf Me.OnUpdateReposicionOperationCompleted
            End If
            ' Shares the cached UpdateReposicionOperationCompleted delegate with every other
            ' pending update on this instance.
            Me.InvokeAsync("UpdateReposicion", New Object() {Codigo, Cantidad}, Me.UpdateReposicionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raised once for each UpdateReposicionAsync call, whether it succeeded, failed or was
        ''' cancelled through the base class's CancelAsync.
        ''' </summary>
        Private Sub OnUpdateReposicionOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateReposicionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateReposicionCompleted(Me, New UpdateReposicionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sales query filtered by a date range, cash register, currency, type, payment condition,
        ''' cashier and shift number; the reply is turned back into a DataSet by the SOAP layer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ConsultarVentasGenerales", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarVentasGenerales(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Moneda As String, ByVal Tipo As String, ByVal TipoCondicionPago As String, ByVal Cajero As String, ByVal NroTurno As Integer) As System.Data.DataSet
            ' NroTurno is sent as an integer, so a caller with no shift in mind still has to send
            ' some number; this code adds no default of its own.
            Dim results() As Object = Me.Invoke("ConsultarVentasGenerales", New Object() {FechaDesde, FechaHasta, CodigoCaja, Moneda, Tipo, TipoCondicionPago, Cajero, NroTurno})
            ' The DataSet is a new object built from the reply, separate from anything held on the
            ' server; a Nothing reply stays Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Eight-argument shorthand that starts the sales query with no user state.
        ''' </summary>
        Public Overloads Sub ConsultarVentasGeneralesAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Moneda As String, ByVal Tipo As String, ByVal TipoCondicionPago As String, ByVal Cajero As String, ByVal NroTurno As Integer)
            Me.ConsultarVentasGeneralesAsync(FechaDesde, FechaHasta, CodigoCaja, Moneda, Tipo, TipoCondicionPago, Cajero, NroTurno, Nothing)
        End Sub
        
        Public Overloads Sub ConsultarVentasGeneralesAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Moneda As String, ByVal Tipo As String, ByVal TipoCondicionPago As String, ByVal Cajero As String, ByVal NroTurno As Integer, ByVal userState As Object)
            If (Me.ConsultarVentasGeneralesOperationCompleted Is Nothing) Then
                Me.ConsultarVentasGeneralesOperationCompleted = AddressOf Me.OnConsultarVentasGeneralesOperationCompleted
            End If
            ' Eight filter values go out in the same order as in the blocking
            ' ConsultarVentasGenerales call.
            Me.InvokeAsync("ConsultarVentasGenerales", New Object() {FechaDesde, FechaHasta, CodigoCaja, Moneda, Tipo, TipoCondicionPago, Cajero, NroTurno}, Me.ConsultarVentasGeneralesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds ConsultarVentasGeneralesCompletedEventArgs from the base args so handlers receive
        ''' the reply typed for a DataSet.
        ''' </summary>
        Private Sub OnConsultarVentasGeneralesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarVentasGeneralesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarVentasGeneralesCompleted(Me, New ConsultarVentasGeneralesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches the detail lines of one sales document, picked by document number and type,
        ''' register, opening code and currency.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDetalleListaVentasGeneral", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDetalleListaVentasGeneral(ByVal NumDoc As String, ByVal TipoDoc As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Moneda As String) As System.Data.DataSet
            ' Five string values are packed in order; an empty string and Nothing are both sent,
            ' and the service decides what each one means.
            Dim results() As Object = Me.Invoke("GetDetalleListaVentasGeneral", New Object() {NumDoc, TipoDoc, Caja, CodApertura, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDetalleListaVentasGeneralAsync(ByVal NumDoc As String, ByVal TipoDoc As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Moneda As String)
            Me.GetDetalleListaVentasGeneralAsync(NumDoc, TipoDoc, Caja, CodApertura, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the detail query; the userState lets a screen match a late reply to
        ''' the document it asked about.
        ''' </summary>
        Public Overloads Sub GetDetalleListaVentasGeneralAsync(ByVal NumDoc As String, ByVal TipoDoc As String, ByVal Caja As String, ByVal CodApertura As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetDetalleListaVentasGeneralOperationCompleted Is Nothing) Then
                Me.GetDetalleListaVentasGeneralOperationCompleted = AddressOf Me.OnGetDetalleListaVentasGeneralOperationCompleted
            End If
            Me.InvokeAsync("GetDetalleListaVentasGeneral", New Object() {NumDoc, TipoDoc, Caja, CodApertura, Moneda}, Me.GetDetalleListaVentasGeneralOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetDetalleListaVentasGeneralCompleted with the DataSet reply or the error, but
        ''' only when a handler is attached.
        ''' </summary>
        Private Sub OnGetDetalleListaVentasGeneralOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDetalleListaVentasGeneralCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDetalleListaVentasGeneralCompleted(Me, New GetDetalleListaVentasGeneralCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Payments query for an invoice on a given register, date and currency, returned as a
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCobrosSeleccion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCobrosSeleccion(ByVal Factura As String, ByVal Caja As String, ByVal Fecha As Date, ByVal Moneda As String) As System.Data.DataSet
            ' Fecha is serialized as an XML date-time; no time part is stripped here, so whatever
            ' time the Date holds is sent.
            Dim results() As Object = Me.Invoke("GetCobrosSeleccion", New Object() {Factura, Caja, Fecha, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCobrosSeleccionAsync(ByVal Factura As String, ByVal Caja As String, ByVal Fecha As Date, ByVal Moneda As String)
            Me.GetCobrosSeleccionAsync(Factura, Caja, Fecha, Moneda, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the payments query in the background with the caller's state object.
        ''' </summary>
        Public Overloads Sub GetCobrosSeleccionAsync(ByVal Factura As String, ByVal Caja As String, ByVal Fecha As Date, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetCobrosSeleccionOperationCompleted Is Nothing) Then
                Me.GetCobrosSeleccionOperationCompleted = AddressOf Me.OnGetCobrosSeleccionOperationCompleted
            End If
            Me.InvokeAsync("GetCobrosSeleccion", New Object() {Factura, Caja, Fecha, Moneda}, Me.GetCobrosSeleccionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the payments reply in GetCobrosSeleccionCompletedEventArgs before raising the
        ''' event.
        ''' </summary>
        Private Sub OnGetCobrosSeleccionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCobrosSeleccionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCobrosSeleccionCompleted(Me, New GetCobrosSeleccionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up a single code and returns the matching rows as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ConsultarLineaCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarLineaCodigo(ByVal Codigo As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ConsultarLineaCodigo", New Object() {Codigo})
            ' As in the other DataSet methods, a Nothing first result gives Nothing and not an
            ' empty DataSet, so callers must check for it before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ConsultarLineaCodigoAsync(ByVal Codigo As String)
            Me.ConsultarLineaCodigoAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches OnConsultarLineaCodigoOperationCompleted on the first call and then starts the
        ''' lookup without blocking.
        ''' </summary>
        Public Overloads Sub ConsultarLineaCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.ConsultarLineaCodigoOperationCompleted Is Nothing) Then
                Me.ConsultarLineaCodigoOperationCompleted = AddressOf Me.OnConsultarLineaCodigoOperationCompleted
            End If
            Me.InvokeAsync("ConsultarLineaCodigo", New Object() {Codigo}, Me.ConsultarLineaCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the lookup result to ConsultarLineaCodigoCompleted subscribers.
        ''' </summary>
        Private Sub OnConsultarLineaCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarLineaCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarLineaCodigoCompleted(Me, New ConsultarLineaCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns the next combo number as a string, as chosen by the
        ''' service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextComboNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextComboNumber() As String
            ' New Object(-1) {} makes an empty array, because an upper bound of -1 gives length 0,
            ' so the request body holds only the empty wrapper element.
            Dim results() As Object = Me.Invoke("GetNextComboNumber", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the number request with no user state.
        ''' </summary>
        Public Overloads Sub GetNextComboNumberAsync()
            Me.GetNextComboNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextComboNumberAsync(ByVal userState As Object)
            If (Me.GetNextComboNumberOperationCompleted Is Nothing) Then
                Me.GetNextComboNumberOperationCompleted = AddressOf Me.OnGetNextComboNumberOperationCompleted
            End If
            ' Passes the same empty argument array as the blocking form.
            Me.InvokeAsync("GetNextComboNumber", New Object(-1) {}, Me.GetNextComboNumberOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetNextComboNumberCompleted with the string reply; two calls started at the same
        ''' time are told apart only by their userState.
        ''' </summary>
        Private Sub OnGetNextComboNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextComboNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextComboNumberCompleted(Me, New GetNextComboNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets or adds stock for a combo code with a quantity and the user name, and returns the
        ''' service's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertOrUpdateExistenciaCombo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertOrUpdateExistenciaCombo(ByVal CodCombo As String, ByVal Cantidad As Decimal, ByVal Usuario As String) As String
            Dim results() As Object = Me.Invoke("InsertOrUpdateExistenciaCombo", New Object() {CodCombo, Cantidad, Usuario})
            ' Order in the array: combo code, quantity, user; the user string goes to the service
            ' as given, with no check here.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertOrUpdateExistenciaComboAsync(ByVal CodCombo As String, ByVal Cantidad As Decimal, ByVal Usuario As String)
            Me.InsertOrUpdateExistenciaComboAsync(CodCombo, Cantidad, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the combo stock update, with the caller's state object passed through.
        ''' </summary>
        Public Overloads Sub InsertOrUpdateExistenciaComboAsync(ByVal CodCombo As String, ByVal Cantidad As Decimal, ByVal Usuario As String, ByVal userState As Object)
            If (Me.InsertOrUpdateExistenciaComboOperationCompleted Is Nothing) Then
                Me.InsertOrUpdateExistenciaComboOperationCompleted = AddressOf Me.OnInsertOrUpdateExistenciaComboOperationCompleted
            End If
            Me.InvokeAsync("InsertOrUpdateExistenciaCombo", New Object() {CodCombo, Cantidad, Usuario}, Me.InsertOrUpdateExistenciaComboOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the combo stock update; it converts the base args and raises the
        ''' typed event only if there are subscribers.
        ''' </summary>
        Private Sub OnInsertOrUpdateExistenciaComboOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertOrUpdateExistenciaComboCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertOrUpdateExistenciaComboCompleted(Me, New InsertOrUpdateExistenciaComboCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless query that returns a DataSet for combo article search.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloAltComboBusqueda", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloAltComboBusqueda() As System.Data.DataSet
            ' Empty argument array again: length 0 because the upper bound is -1.
            Dim results() As Object = Me.Invoke("GetArticuloAltComboBusqueda", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetArticuloAltComboBusquedaAsync()
            Me.GetArticuloAltComboBusquedaAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Sets up the cached callback on the first use and then queues the search call.
        ''' </summary>
        Public Overloads Sub GetArticuloAltComboBusquedaAsync(ByVal userState As Object)
            If (Me.GetArticuloAltComboBusquedaOperationCompleted Is Nothing) Then
                Me.GetArticuloAltComboBusquedaOperationCompleted = AddressOf Me.OnGetArticuloAltComboBusquedaOperationCompleted
            End If
            Me.InvokeAsync("GetArticuloAltComboBusqueda", New Object(-1) {}, Me.GetArticuloAltComboBusquedaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the search DataSet or its error through GetArticuloAltComboBusquedaCompleted.
        ''' </summary>
        Private Sub OnGetArticuloAltComboBusquedaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticuloAltComboBusquedaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloAltComboBusquedaCompleted(Me, New GetArticuloAltComboBusquedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless query for promotion header data, returned as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetConsultarPromocionHDR", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConsultarPromocionHDR() As System.Data.DataSet
            ' Invoke blocks the calling thread until the reply arrives or the proxy's timeout runs
            ' out, so a slow service freezes a UI thread that calls this.
            Dim results() As Object = Me.Invoke("GetConsultarPromocionHDR", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetConsultarPromocionHDRAsync()
            Me.GetConsultarPromocionHDRAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form of the promotion header query, for callers that must not wait on the
        ''' network.
        ''' </summary>
        Public Overloads Sub GetConsultarPromocionHDRAsync(ByVal userState As Object)
            If (Me.GetConsultarPromocionHDROperationCompleted Is Nothing) Then
                Me.GetConsultarPromocionHDROperationCompleted = AddressOf Me.OnGetConsultarPromocionHDROperationCompleted
            End If
            Me.InvokeAsync("GetConsultarPromocionHDR", New Object(-1) {}, Me.GetConsultarPromocionHDROperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetConsultarPromocionHDRCompleted on the context captured when the call was
        ''' started.
        ''' </summary>
        Private Sub OnGetConsultarPromocionHDROperationCompleted(ByVal arg As Object)
            If (Not (Me.GetConsultarPromocionHDRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetConsultarPromocionHDRCompleted(Me, New GetConsultarPromocionHDRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches one promotion by its code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPromocionSelectByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPromocionSelectByCodigo(ByVal CodPromo As String) As System.Data.DataSet
            ' The single argument array carries CodPromo as the only wrapped parameter.
            Dim results() As Object = Me.Invoke("GetPromocionSelectByCodigo", New Object() {CodPromo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetPromocionSelectByCodigoAsync(ByVal CodPromo As String)
            Me.GetPromocionSelectByCodigoAsync(CodPromo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async promotion lookup; keep the userState unique for each call that is still pending.
        ''' </summary>
        Public Overloads Sub GetPromocionSelectByCodigoAsync(ByVal CodPromo As String, ByVal userState As Object)
            If (Me.GetPromocionSelectByCodigoOperationCompleted Is Nothing) Then
                Me.GetPromocionSelectByCodigoOperationCompleted = AddressOf Me.OnGetPromocionSelectByCodigoOperationCompleted
            End If
            Me.InvokeAsync("GetPromocionSelectByCodigo", New Object() {CodPromo}, Me.GetPromocionSelectByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Hands the promotion DataSet to GetPromocionSelectByCodigoCompleted handlers.
        ''' </summary>
        Private Sub OnGetPromocionSelectByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPromocionSelectByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPromocionSelectByCodigoCompleted(Me, New GetPromocionSelectByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Header rows for the promotion with the given code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPromocionHdrSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPromocionHdrSelect(ByVal Codigo As String) As System.Data.DataSet
            ' Same one-code shape as GetPromocionLineSelect and GetPromocionListaPreciosSelect;
            ' only the operation name string tells them apart, so copying one of these methods
            ' means updating that string.
            Dim results() As Object = Me.Invoke("GetPromocionHdrSelect", New Object() {Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetPromocionHdrSelectAsync(ByVal Codigo As String)
            Me.GetPromocionHdrSelectAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the header query without blocking; the result arrives through
        ''' GetPromocionHdrSelectCompleted.
        ''' </summary>
        Public Overloads Sub GetPromocionHdrSelectAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetPromocionHdrSelectOperationCompleted Is Nothing) Then
                Me.GetPromocionHdrSelectOperationCompleted = AddressOf Me.OnGetPromocionHdrSelectOperationCompleted
            End If
            Me.InvokeAsync("GetPromocionHdrSelect", New Object() {Codigo}, Me.GetPromocionHdrSelectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base completion args for the header query into the typed form and raises
        ''' the event.
        ''' </summary>
        Private Sub OnGetPromocionHdrSelectOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPromocionHdrSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPromocionHdrSelectCompleted(Me, New GetPromocionHdrSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Line rows for the promotion with the given code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPromocionLineSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPromocionLineSelect(ByVal Codigo As String) As System.Data.DataSet
            ' Uses the operation name "GetPromocionLineSelect"; it has to stay equal to the
            ' method's own name for the base class lookup to succeed.
            Dim results() As Object = Me.Invoke("GetPromocionLineSelect", New Object() {Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetPromocionLineSelectAsync(ByVal Codigo As String)
            Me.GetPromocionLineSelectAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of the line query; the delegate field is filled only on the first call.
        ''' </summary>
        Public Overloads Sub GetPromocionLineSelectAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetPromocionLineSelectOperationCompleted Is Nothing) Then
                Me.GetPromocionLineSelectOperationCompleted = AddressOf Me.OnGetPromocionLineSelectOperationCompleted
            End If
            Me.InvokeAsync("GetPromocionLineSelect", New Object() {Codigo}, Me.GetPromocionLineSelectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the line rows, or the error, to GetPromocionLineSelectCompleted subscribers.
        ''' </summary>
        Private Sub OnGetPromocionLineSelectOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPromocionLineSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPromocionLineSelectCompleted(Me, New GetPromocionLineSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Price list rows for the promotion with the given code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetPromocionListaPreciosSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPromocionListaPreciosSelect(ByVal Codigo As String) As System.Data.DataSet
            ' Blocking call; a SOAP fault from the service comes back as an exception here, not as
            ' an empty DataSet.
            Dim results() As Object = Me.Invoke("GetPromocionListaPreciosSelect", New Object() {Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Starts the price list query with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetPromocionListaPreciosSelectAsync(ByVal Codigo As String)
            Me.GetPromocionListaPreciosSelectAsync(Codigo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily stores OnGetPromocionListaPreciosSelectOperationCompleted in its field so that
        ''' later calls reuse the same delegate.
        ''' </summary>
        Public Overloads Sub GetPromocionListaPreciosSelectAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetPromocionListaPreciosSelectOperationCompleted Is Nothing) Then
                Me.GetPromocionListaPreciosSelectOperationCompleted = AddressOf Me.OnGetPromocionListaPreciosSelectOperationCompleted
            End If
            ' The base class calls the stored delegate once the reply, a fault or a cancel comes
            ' in, and that handler then raises the typed completed event.
            Me.InvokeAsync("GetPromocionListaPreciosSelect", New Object() {Codigo}, Me.GetPromocionListaPreciosSelectOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
