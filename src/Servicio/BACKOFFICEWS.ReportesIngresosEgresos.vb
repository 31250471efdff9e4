' Client-side SOAP proxy calls for cash-register, shift-closing, income, expense and advance
' report operations, each of which returns a DataSet. Each operation follows the same chain. A
' synchronous function packs its arguments, in declaration order, into an object array for the
' base class Invoke and casts element 0 of the reply to DataSet. An Async overload without
' userState forwards Nothing to the overload that takes userState. That overload caches a
' completion callback in a per-operation field and calls InvokeAsync, and the callback later
' unpacks InvokeCompletedEventArgs and raises the operation's Completed event. The operation
' string given to Invoke and InvokeAsync must equal the synchronous method's name, because the
' base class looks up that method's SOAP attribute and parameter list by name.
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
        ''' This callback is handed to InvokeAsync for the GetListadoSubReporte1IOD operation.
        ''' InvokeAsync tracks the call with an AsyncOperation, so the callback is posted to the
        ''' SynchronizationContext that was current when the call started; in a Windows Forms client
        ''' that is the UI thread.
        ''' </summary>
        Private Sub OnGetListadoSubReporte1IODOperationCompleted(ByVal arg As Object)
            ' GetListadoSubReporte1IODCompletedEvent is the hidden delegate field Visual Basic
            ' generates for the event, and it is Nothing while no handler is attached. RaiseEvent
            ' would do nothing in that case anyway, so the check only spares building the event
            ' args for a result nobody reads.
            If (Not (Me.GetListadoSubReporte1IODCompletedEvent) Is Nothing) Then
                ' The Object parameter is always the InvokeCompletedEventArgs built by the base
                ' class. A failed or cancelled call also arrives here, with Error set or Cancelled
                ' true, instead of throwing on the caller's thread.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same array shape that a synchronous Invoke returns, with the
                ' return value at index 0. UserState is the object given to the Async overload, so
                ' a handler can match this response to the request that produced it.
                RaiseEvent GetListadoSubReporte1IODCompleted(Me, New GetListadoSubReporte1IODCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteCuadreCaja", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteCuadreCaja(ByVal FechaI As Date, ByVal FechaF As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' Invoke serializes the array as a wrapped literal request, in which each element
            ' takes its name from a parameter of this method. Array order must therefore follow
            ' the parameter list, and renaming a parameter changes the element the server
            ' receives. The call blocks until the reply arrives and throws SoapException on a SOAP
            ' fault or WebException on a transport failure; nothing here catches either.
            Dim results() As Object = Me.Invoke("GetReporteCuadreCaja", New Object() {FechaI, FechaF, CodCaja})
            ' Invoke puts the return value at index 0, and any ByRef values would follow it. If
            ' the reply carries no DataSet, CType yields Nothing, and that Nothing reaches the
            ' caller unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReporteCuadreCajaAsync(ByVal FechaI As Date, ByVal FechaF As Date, ByVal CodCaja As String)
            ' All the work is done by the userState overload. With Nothing as state, the completed
            ' handler sees Nothing in UserState and cannot tell two pending GetReporteCuadreCaja
            ' calls apart by state.
            Me.GetReporteCuadreCajaAsync(FechaI, FechaF, CodCaja, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReporteCuadreCajaAsync(ByVal FechaI As Date, ByVal FechaF As Date, ByVal CodCaja As String, ByVal userState As Object)
            ' The callback delegate is created on first use and then kept in the field, so every
            ' later asynchronous call of this operation reuses one delegate instead of allocating
            ' a new one.
            If (Me.GetReporteCuadreCajaOperationCompleted Is Nothing) Then
                Me.GetReporteCuadreCajaOperationCompleted = AddressOf Me.OnGetReporteCuadreCajaOperationCompleted
            End If
            ' InvokeAsync returns at once, and the result, error or cancellation comes back later
            ' through the cached callback. The argument array must match the synchronous call in
            ' both count and order, here three values at indices 0 to 2.
            Me.InvokeAsync("GetReporteCuadreCaja", New Object() {FechaI, FechaF, CodCaja}, Me.GetReporteCuadreCajaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This method turns the raw completion of a GetReporteCuadreCajaAsync call into the public
        ''' GetReporteCuadreCajaCompleted event.
        ''' </summary>
        Private Sub OnGetReporteCuadreCajaOperationCompleted(ByVal arg As Object)
            ' While no handler is subscribed, the finished call's DataSet or error is discarded
            ' without notice.
            If (Not (Me.GetReporteCuadreCajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReporteCuadreCajaCompleted(Me, New GetReporteCuadreCajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCierreDeTurnoFormaPago", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCierreDeTurnoFormaPago(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCajero As String, ByVal CodCaja As String, ByVal Moneda As String, ByVal NumTurno As String, ByVal PorFechaCierre As Boolean) As System.Data.DataSet
            ' This operation takes seven values at indices 0 to 6, ending with the Boolean
            ' PorFechaCierre, which is serialized as an xs:boolean element. Swapping two adjacent
            ' String arguments such as CodCajero and CodCaja still compiles, but the server then
            ' receives each value under the other's name.
            Dim results() As Object = Me.Invoke("GetListadoCierreDeTurnoFormaPago", New Object() {FechaInicio, FechaFin, CodCajero, CodCaja, Moneda, NumTurno, PorFechaCierre})
            ' The DataSet is rebuilt on the client from the schema and rows in the reply. Changes
            ' made to it stay local unless some other call sends them back.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoCierreDeTurnoFormaPagoAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCajero As String, ByVal CodCaja As String, ByVal Moneda As String, ByVal NumTurno As String, ByVal PorFechaCierre As Boolean)
            ' This overload only supplies Nothing as userState; the eight-argument overload below
            ' does the real work.
            Me.GetListadoCierreDeTurnoFormaPagoAsync(FechaInicio, FechaFin, CodCajero, CodCaja, Moneda, NumTurno, PorFechaCierre, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoCierreDeTurnoFormaPagoAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCajero As String, ByVal CodCaja As String, ByVal Moneda As String, ByVal NumTurno As String, ByVal PorFechaCierre As Boolean, ByVal userState As Object)
            ' The same lazy caching as for GetReporteCuadreCaja applies. The field belongs to this
            ' operation alone, so each operation keeps its own callback.
            If (Me.GetListadoCierreDeTurnoFormaPagoOperationCompleted Is Nothing) Then
                Me.GetListadoCierreDeTurnoFormaPagoOperationCompleted = AddressOf Me.OnGetListadoCierreDeTurnoFormaPagoOperationCompleted
            End If
            ' This argument array must stay identical to the one in
            ' GetListadoCierreDeTurnoFormaPago. The asynchronous and synchronous paths share the
            ' server operation but build their arrays separately, so a change to one array has to
            ' be repeated in the other.
            Me.InvokeAsync("GetListadoCierreDeTurnoFormaPago", New Object() {FechaInicio, FechaFin, CodCajero, CodCaja, Moneda, NumTurno, PorFechaCierre}, Me.GetListadoCierreDeTurnoFormaPagoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback is reached only through the delegate cached in
        ''' GetListadoCierreDeTurnoFormaPagoOperationCompleted.
        ''' </summary>
        Private Sub OnGetListadoCierreDeTurnoFormaPagoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCierreDeTurnoFormaPagoCompletedEvent) Is Nothing) Then
                ' The cast relies on the base class always passing InvokeCompletedEventArgs to
                ' callbacks it was given through InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoCierreDeTurnoFormaPagoCompleted(Me, New GetListadoCierreDeTurnoFormaPagoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCierreDeTurnoFormaPagoAgrupado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCierreDeTurnoFormaPagoAgrupado(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean) As System.Data.DataSet
            ' Date values go over the wire as xs:dateTime with their time part, and nothing here
            ' trims or normalizes that part before sending. For example, FechaFin set at midnight
            ' is sent exactly as midnight.
            Dim results() As Object = Me.Invoke("GetListadoCierreDeTurnoFormaPagoAgrupado", New Object() {FechaInicio, FechaFin, PorFechaCierre})
            ' Index 0 holds the return value, because this operation returns only a DataSet and
            ' has no ByRef parameters.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoCierreDeTurnoFormaPagoAgrupadoAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean)
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetListadoCierreDeTurnoFormaPagoAgrupadoAsync(FechaInicio, FechaFin, PorFechaCierre, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoCierreDeTurnoFormaPagoAgrupadoAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal PorFechaCierre As Boolean, ByVal userState As Object)
            ' The check and the assignment are not locked. Concurrent first calls may each assign
            ' a delegate, but every such delegate points at the same handler.
            If (Me.GetListadoCierreDeTurnoFormaPagoAgrupadoOperationCompleted Is Nothing) Then
                Me.GetListadoCierreDeTurnoFormaPagoAgrupadoOperationCompleted = AddressOf Me.OnGetListadoCierreDeTurnoFormaPagoAgrupadoOperationCompleted
            End If
            ' The name string selects which SOAP attribute the base class reads. If it named a
            ' different method of this class, the request would carry that method's action and
            ' element names.
            Me.InvokeAsync("GetListadoCierreDeTurnoFormaPagoAgrupado", New Object() {FechaInicio, FechaFin, PorFechaCierre}, Me.GetListadoCierreDeTurnoFormaPagoAgrupadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetListadoCierreDeTurnoFormaPagoAgrupadoCompleted. When Cancelled
        ''' is true, the Results it passes on should not be read as a report.
        ''' </summary>
        Private Sub OnGetListadoCierreDeTurnoFormaPagoAgrupadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCierreDeTurnoFormaPagoAgrupadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied across unchanged, so a handler sees
                ' the same failure that the synchronous call would have thrown.
                RaiseEvent GetListadoCierreDeTurnoFormaPagoAgrupadoCompleted(Me, New GetListadoCierreDeTurnoFormaPagoAgrupadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoReporteEgresos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteEgresos(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Motivo As String, ByVal CodTenedorV As String, ByVal AprobadoPor As String, ByVal TipoMoneda As String) As System.Data.DataSet
            ' The arguments are six values at indices 0 to 5: two dates followed by four strings.
            ' GetListadoReporteIngresos takes the same six, and only the operation name string
            ' decides which of the two reports the server runs.
            Dim results() As Object = Me.Invoke("GetListadoReporteEgresos", New Object() {FechaInicio, FechaFin, Motivo, CodTenedorV, AprobadoPor, TipoMoneda})
            ' The reply holds the DataSet returned by GetListadoReporteEgresos, which may be
            ' Nothing if the server sent none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteEgresosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Motivo As String, ByVal CodTenedorV As String, ByVal AprobadoPor As String, ByVal TipoMoneda As String)
            ' Supplies Nothing for userState so that callers without a correlation object can
            ' start the call.
            Me.GetListadoReporteEgresosAsync(FechaInicio, FechaFin, Motivo, CodTenedorV, AprobadoPor, TipoMoneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteEgresosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Motivo As String, ByVal CodTenedorV As String, ByVal AprobadoPor As String, ByVal TipoMoneda As String, ByVal userState As Object)
            ' This field holds the single callback shared by all asynchronous
            ' GetListadoReporteEgresos calls on this proxy instance.
            If (Me.GetListadoReporteEgresosOperationCompleted Is Nothing) Then
                Me.GetListadoReporteEgresosOperationCompleted = AddressOf Me.OnGetListadoReporteEgresosOperationCompleted
            End If
            ' The userState passed here is also the key the base class CancelAsync method uses to
            ' cancel this pending call.
            Me.InvokeAsync("GetListadoReporteEgresos", New Object() {FechaInicio, FechaFin, Motivo, CodTenedorV, AprobadoPor, TipoMoneda}, Me.GetListadoReporteEgresosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetListadoReporteEgresosCompleted for each finished asynchronous
        ''' GetListadoReporteEgresos call that has a subscriber.
        ''' </summary>
        Private Sub OnGetListadoReporteEgresosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoReporteEgresosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoReporteEgresosCompleted(Me, New GetListadoReporteEgresosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoReporteEgresosLine", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteEgresosLine(ByVal NroTransaccion As String, ByVal TipoMoneda As String) As System.Data.DataSet
            ' Only two values are sent, at indices 0 and 1: the transaction number string and the
            ' currency string. Both travel as text, so any number format is decided by the caller.
            Dim results() As Object = Me.Invoke("GetListadoReporteEgresosLine", New Object() {NroTransaccion, TipoMoneda})
            ' The result is cast straight to DataSet with no check, so any other object in the
            ' reply fails here with an InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteEgresosLineAsync(ByVal NroTransaccion As String, ByVal TipoMoneda As String)
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetListadoReporteEgresosLineAsync(NroTransaccion, TipoMoneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteEgresosLineAsync(ByVal NroTransaccion As String, ByVal TipoMoneda As String, ByVal userState As Object)
            ' Caching the delegate in the field keeps the same callback instance for every call of
            ' this operation.
            If (Me.GetListadoReporteEgresosLineOperationCompleted Is Nothing) Then
                Me.GetListadoReporteEgresosLineOperationCompleted = AddressOf Me.OnGetListadoReporteEgresosLineOperationCompleted
            End If
            ' This array must match the synchronous GetListadoReporteEgresosLine call, with
            ' NroTransaccion first and TipoMoneda second.
            Me.InvokeAsync("GetListadoReporteEgresosLine", New Object() {NroTransaccion, TipoMoneda}, Me.GetListadoReporteEgresosLineOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetListadoReporteEgresosLineCompleted, but only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnGetListadoReporteEgresosLineOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoReporteEgresosLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoReporteEgresosLineCompleted(Me, New GetListadoReporteEgresosLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosEgresosRealizados", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosEgresosRealizados() As System.Data.DataSet
            ' New Object(-1) {} declares an array with upper bound -1, which is zero elements, so
            ' the request wrapper element is sent with no children. Invoke is still given an
            ' array, not Nothing, for a parameterless operation.
            Dim results() As Object = Me.Invoke("GetMotivosEgresosRealizados", New Object(-1) {})
            ' The single return value is at index 0 even though no arguments were sent.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMotivosEgresosRealizadosAsync()
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetMotivosEgresosRealizadosAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMotivosEgresosRealizadosAsync(ByVal userState As Object)
            ' Creates the delegate on the first asynchronous call and reuses it on every later
            ' call.
            If (Me.GetMotivosEgresosRealizadosOperationCompleted Is Nothing) Then
                Me.GetMotivosEgresosRealizadosOperationCompleted = AddressOf Me.OnGetMotivosEgresosRealizadosOperationCompleted
            End If
            ' The asynchronous path also sends a zero-length array, so both paths send the same
            ' empty request.
            Me.InvokeAsync("GetMotivosEgresosRealizados", New Object(-1) {}, Me.GetMotivosEgresosRealizadosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetMotivosEgresosRealizadosCompleted for callers that subscribed
        ''' before the call finished.
        ''' </summary>
        Private Sub OnGetMotivosEgresosRealizadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivosEgresosRealizadosCompletedEvent) Is Nothing) Then
                ' A handler attached after the call completes never sees this result, because the
                ' event is raised once, at this point only.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMotivosEgresosRealizadosCompleted(Me, New GetMotivosEgresosRealizadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTenedoresdeValorEgresosRealizados", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTenedoresdeValorEgresosRealizados() As System.Data.DataSet
            ' This parameterless call uses the same zero-length argument array as
            ' GetMotivosEgresosRealizados. Only the operation name differs, and it must match this
            ' method's name exactly, including its lowercase "de".
            Dim results() As Object = Me.Invoke("GetTenedoresdeValorEgresosRealizados", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTenedoresdeValorEgresosRealizadosAsync()
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetTenedoresdeValorEgresosRealizadosAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTenedoresdeValorEgresosRealizadosAsync(ByVal userState As Object)
            ' Lazily stores the delegate for
            ' OnGetTenedoresdeValorEgresosRealizadosOperationCompleted so it is built only once.
            If (Me.GetTenedoresdeValorEgresosRealizadosOperationCompleted Is Nothing) Then
                Me.GetTenedoresdeValorEgresosRealizadosOperationCompleted = AddressOf Me.OnGetTenedoresdeValorEgresosRealizadosOperationCompleted
            End If
            ' The call returns immediately; the DataSet reaches the caller through the Completed
            ' event.
            Me.InvokeAsync("GetTenedoresdeValorEgresosRealizados", New Object(-1) {}, Me.GetTenedoresdeValorEgresosRealizadosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetTenedoresdeValorEgresosRealizadosCompleted when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnGetTenedoresdeValorEgresosRealizadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTenedoresdeValorEgresosRealizadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTenedoresdeValorEgresosRealizadosCompleted(Me, New GetTenedoresdeValorEgresosRealizadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUsuariosEgresosRealizados", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsuariosEgresosRealizados() As System.Data.DataSet
            ' This is the third parameterless expense lookup. It sends zero arguments and reads a
            ' DataSet from index 0 of the reply.
            Dim results() As Object = Me.Invoke("GetUsuariosEgresosRealizados", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosEgresosRealizadosAsync()
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetUsuariosEgresosRealizadosAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosEgresosRealizadosAsync(ByVal userState As Object)
            ' Stores the delegate for OnGetUsuariosEgresosRealizadosOperationCompleted on the
            ' first call only.
            If (Me.GetUsuariosEgresosRealizadosOperationCompleted Is Nothing) Then
                Me.GetUsuariosEgresosRealizadosOperationCompleted = AddressOf Me.OnGetUsuariosEgresosRealizadosOperationCompleted
            End If
            ' The operation string and the empty array mirror GetUsuariosEgresosRealizados, so
            ' both paths reach the same server operation.
            Me.InvokeAsync("GetUsuariosEgresosRealizados", New Object(-1) {}, Me.GetUsuariosEgresosRealizadosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetUsuariosEgresosRealizadosCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnGetUsuariosEgresosRealizadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUsuariosEgresosRealizadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsuariosEgresosRealizadosCompleted(Me, New GetUsuariosEgresosRealizadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoReporteIngresos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteIngresos(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Motivo As String, ByVal CodTenedorV As String, ByVal AprobadoPor As String, ByVal TipoMoneda As String) As System.Data.DataSet
            ' The same six-value layout is used as in GetListadoReporteEgresos. Under Wrapped
            ' style the element names come from these parameter names, so the two operations send
            ' identically named children.
            Dim results() As Object = Me.Invoke("GetListadoReporteIngresos", New Object() {FechaInicio, FechaFin, Motivo, CodTenedorV, AprobadoPor, TipoMoneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteIngresosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Motivo As String, ByVal CodTenedorV As String, ByVal AprobadoPor As String, ByVal TipoMoneda As String)
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetListadoReporteIngresosAsync(FechaInicio, FechaFin, Motivo, CodTenedorV, AprobadoPor, TipoMoneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteIngresosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Motivo As String, ByVal CodTenedorV As String, ByVal AprobadoPor As String, ByVal TipoMoneda As String, ByVal userState As Object)
            ' Stores the delegate for OnGetListadoReporteIngresosOperationCompleted once and then
            ' reuses it.
            If (Me.GetListadoReporteIngresosOperationCompleted Is Nothing) Then
                Me.GetListadoReporteIngresosOperationCompleted = AddressOf Me.OnGetListadoReporteIngresosOperationCompleted
            End If
            ' The argument order must match GetListadoReporteIngresos, because the base class
            ' reads that method's parameter list to name each element.
            Me.InvokeAsync("GetListadoReporteIngresos", New Object() {FechaInicio, FechaFin, Motivo, CodTenedorV, AprobadoPor, TipoMoneda}, Me.GetListadoReporteIngresosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetListadoReporteIngresosCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnGetListadoReporteIngresosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoReporteIngresosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoReporteIngresosCompleted(Me, New GetListadoReporteIngresosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoReporteIngresosLine", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteIngresosLine(ByVal NroTransaccion As String, ByVal TipoMoneda As String) As System.Data.DataSet
            ' The income counterpart of GetListadoReporteEgresosLine sends the same two strings,
            ' transaction number first.
            Dim results() As Object = Me.Invoke("GetListadoReporteIngresosLine", New Object() {NroTransaccion, TipoMoneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteIngresosLineAsync(ByVal NroTransaccion As String, ByVal TipoMoneda As String)
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetListadoReporteIngresosLineAsync(NroTransaccion, TipoMoneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteIngresosLineAsync(ByVal NroTransaccion As String, ByVal TipoMoneda As String, ByVal userState As Object)
            ' Stores the delegate for OnGetListadoReporteIngresosLineOperationCompleted on first
            ' use.
            If (Me.GetListadoReporteIngresosLineOperationCompleted Is Nothing) Then
                Me.GetListadoReporteIngresosLineOperationCompleted = AddressOf Me.OnGetListadoReporteIngresosLineOperationCompleted
            End If
            ' Any mismatch between this array and the synchronous call would send elements in the
            ' wrong order.
            Me.InvokeAsync("GetListadoReporteIngresosLine", New Object() {NroTransaccion, TipoMoneda}, Me.GetListadoReporteIngresosLineOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetListadoReporteIngresosLineCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnGetListadoReporteIngresosLineOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoReporteIngresosLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoReporteIngresosLineCompleted(Me, New GetListadoReporteIngresosLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosIngresosRealizados", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosIngresosRealizados() As System.Data.DataSet
            ' This parameterless lookup sends a zero-length array and returns the DataSet found at
            ' index 0.
            Dim results() As Object = Me.Invoke("GetMotivosIngresosRealizados", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMotivosIngresosRealizadosAsync()
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetMotivosIngresosRealizadosAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMotivosIngresosRealizadosAsync(ByVal userState As Object)
            ' Stores the delegate for OnGetMotivosIngresosRealizadosOperationCompleted once.
            If (Me.GetMotivosIngresosRealizadosOperationCompleted Is Nothing) Then
                Me.GetMotivosIngresosRealizadosOperationCompleted = AddressOf Me.OnGetMotivosIngresosRealizadosOperationCompleted
            End If
            ' The callback cached above receives the outcome, including any fault, through
            ' InvokeCompletedEventArgs.
            Me.InvokeAsync("GetMotivosIngresosRealizados", New Object(-1) {}, Me.GetMotivosIngresosRealizadosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetMotivosIngresosRealizadosCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnGetMotivosIngresosRealizadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivosIngresosRealizadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMotivosIngresosRealizadosCompleted(Me, New GetMotivosIngresosRealizadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTenedoresdeValorIngresosRealizados", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTenedoresdeValorIngresosRealizados() As System.Data.DataSet
            ' This parameterless lookup sends no arguments. The name must match this method's
            ' exact spelling, because the base class resolves the SOAP attribute from that string.
            Dim results() As Object = Me.Invoke("GetTenedoresdeValorIngresosRealizados", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTenedoresdeValorIngresosRealizadosAsync()
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetTenedoresdeValorIngresosRealizadosAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTenedoresdeValorIngresosRealizadosAsync(ByVal userState As Object)
            ' Stores the delegate for OnGetTenedoresdeValorIngresosRealizadosOperationCompleted on
            ' the first asynchronous call.
            If (Me.GetTenedoresdeValorIngresosRealizadosOperationCompleted Is Nothing) Then
                Me.GetTenedoresdeValorIngresosRealizadosOperationCompleted = AddressOf Me.OnGetTenedoresdeValorIngresosRealizadosOperationCompleted
            End If
            ' The call returns at once, and the result comes back through
            ' GetTenedoresdeValorIngresosRealizadosCompleted.
            Me.InvokeAsync("GetTenedoresdeValorIngresosRealizados", New Object(-1) {}, Me.GetTenedoresdeValorIngresosRealizadosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetTenedoresdeValorIngresosRealizadosCompleted when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnGetTenedoresdeValorIngresosRealizadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTenedoresdeValorIngresosRealizadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTenedoresdeValorIngresosRealizadosCompleted(Me, New GetTenedoresdeValorIngresosRealizadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUsuariosIngresosRealizados", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsuariosIngresosRealizados() As System.Data.DataSet
            ' This parameterless lookup returns the DataSet at index 0. It fails with the same
            ' exceptions as every other synchronous Invoke in this class.
            Dim results() As Object = Me.Invoke("GetUsuariosIngresosRealizados", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosIngresosRealizadosAsync()
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetUsuariosIngresosRealizadosAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetUsuariosIngresosRealizadosAsync(ByVal userState As Object)
            ' Stores the delegate for OnGetUsuariosIngresosRealizadosOperationCompleted once.
            If (Me.GetUsuariosIngresosRealizadosOperationCompleted Is Nothing) Then
                Me.GetUsuariosIngresosRealizadosOperationCompleted = AddressOf Me.OnGetUsuariosIngresosRealizadosOperationCompleted
            End If
            ' The empty array and the operation name mirror GetUsuariosIngresosRealizados.
            Me.InvokeAsync("GetUsuariosIngresosRealizados", New Object(-1) {}, Me.GetUsuariosIngresosRealizadosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises GetUsuariosIngresosRealizadosCompleted when a handler is attached.
        ''' </summary>
        Private Sub OnGetUsuariosIngresosRealizadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUsuariosIngresosRealizadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsuariosIngresosRealizadosCompleted(Me, New GetUsuariosIngresosRealizadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoAnticiposPorCaja", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoAnticiposPorCaja(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String) As System.Data.DataSet
            ' Three values are sent at indices 0 to 2, in the same order as GetReporteCuadreCaja
            ' but under the parameter names FechaInicio and FechaFin, so the element names in this
            ' request differ from that one.
            Dim results() As Object = Me.Invoke("GetListadoAnticiposPorCaja", New Object() {FechaInicio, FechaFin, CodCaja})
            ' Index 0 holds the returned DataSet, or Nothing if the reply had none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoAnticiposPorCajaAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String)
            ' Forwards to the userState overload with Nothing as the state.
            Me.GetListadoAnticiposPorCajaAsync(FechaInicio, FechaFin, CodCaja, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoAnticiposPorCajaAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal userState As Object)
            ' As with every operation above, the delegate is assigned once and reused for later
            ' GetListadoAnticiposPorCaja calls on this instance.
            If (Me.GetListadoAnticiposPorCajaOperationCompleted Is Nothing) Then
                Me.GetListadoAnticiposPorCajaOperationCompleted = AddressOf Me.OnGetListadoAnticiposPorCajaOperationCompleted
            End If
            ' The three-value array must match the synchronous GetListadoAnticiposPorCaja call.
            ' The outcome arrives through the cached
            ' OnGetListadoAnticiposPorCajaOperationCompleted delegate.
            Me.InvokeAsync("GetListadoAnticiposPorCaja", New Object() {FechaInicio, FechaFin, CodCaja}, Me.GetListadoAnticiposPorCajaOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
