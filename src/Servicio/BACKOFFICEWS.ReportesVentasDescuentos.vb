' Blocking and event-based SOAP calls to a remote back-office service. Every function here sends
' its arguments as a wrapped, literal SOAP request, and every one except
' CreateUpdatePedidosMasivosTrans returns the reply as a DataSet. Each operation follows the same
' chain: the blocking function calls Invoke, the short Async overload forwards with a Nothing
' userState, and the full Async overload stores a completion delegate in a per-operation field the
' first time it runs and then calls InvokeAsync. The private On...OperationCompleted handler then
' turns the base class's InvokeCompletedEventArgs into that operation's own Completed event. A
' caller must attach to an operation's Completed event before its reply arrives, or the reply is
' dropped.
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
        ''' Runs when an ImagenInventario asynchronous call finishes. arg arrives as the base
        ''' class's InvokeCompletedEventArgs, which carries the reply array, any exception, the
        ''' cancel flag and the caller's userState.
        ''' </summary>
        Private Sub OnImagenInventarioOperationCompleted(ByVal arg As Object)
            ' ImagenInventarioCompletedEvent is the hidden delegate field that Visual Basic
            ' creates for the ImagenInventarioCompleted event. Testing it for Nothing avoids
            ' building event arguments when no handler is attached, so a reply with no listener is
            ' discarded without error.
            If (Not (Me.ImagenInventarioCompletedEvent) Is Nothing) Then
                ' The cast throws InvalidCastException for any other argument type, so this
                ' handler is only meant to be given to InvokeAsync as its completion callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed on unchanged. When the call
                ' failed, Error carries the exception instead of a usable reply, so handlers
                ' should check it first.
                RaiseEvent ImagenInventarioCompleted(Me, New ImagenInventarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetTablasFacturasByCodigo", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTablasFacturasByCodigo(ByVal NDocumento As String, ByVal CodCaja As String) As System.Data.DataSet
            ' Invoke finds this operation's SOAP metadata by the method-name string, serializes
            ' the array positionally into the request element, and blocks until the reply arrives.
            ' The string must match this function's own name, and the array must list the
            ' parameters in declaration order. A SOAP fault returned by the server surfaces here
            ' as a SoapException.
            Dim results() As Object = Me.Invoke("GetTablasFacturasByCodigo", New Object() {NDocumento, CodCaja})
            ' Element 0 of the reply array is the operation's return value. If it is Nothing,
            ' CType returns Nothing rather than throwing, so callers should test the DataSet
            ' before reading its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTablasFacturasByCodigoAsync(ByVal NDocumento As String, ByVal CodCaja As String)
            ' Passing Nothing as userState starts the call without a token. Its reply then cannot
            ' be told apart from other concurrent GetTablasFacturasByCodigo replies in the
            ' Completed handler, and it cannot be singled out with CancelAsync.
            Me.GetTablasFacturasByCodigoAsync(NDocumento, CodCaja, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTablasFacturasByCodigoAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal userState As Object)
            ' The completion delegate is created only on the first asynchronous call of this
            ' operation. Every later call on the same proxy instance reuses it instead of
            ' allocating a new delegate.
            If (Me.GetTablasFacturasByCodigoOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so the reply is raised as an event on the
                ' proxy that started the call.
                Me.GetTablasFacturasByCodigoOperationCompleted = AddressOf Me.OnGetTablasFacturasByCodigoOperationCompleted
            End If
            ' InvokeAsync returns at once. The reply is handed to the stored delegate through the
            ' synchronization context captured when the call started, so in a forms or ASP.NET
            ' context the handler runs on that context rather than on an arbitrary pool thread.
            Me.InvokeAsync("GetTablasFacturasByCodigo", New Object() {NDocumento, CodCaja}, Me.GetTablasFacturasByCodigoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion arguments into
        ''' GetTablasFacturasByCodigoCompletedEventArgs, so handlers of this event receive this
        ''' operation's reply with its own argument type.
        ''' </summary>
        Private Sub OnGetTablasFacturasByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTablasFacturasByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check Error and Cancelled before reading the reply, because a
                ' failed or cancelled call still raises this event.
                RaiseEvent GetTablasFacturasByCodigoCompleted(Me, New GetTablasFacturasByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateUpdatePedidosMasivosTrans", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdatePedidosMasivosTrans(ByVal DatosFactura As System.Data.DataSet) As String
            ' The whole DataSet passed as DatosFactura, including its schema, is serialized into
            ' the request. Large tables therefore make large messages, and this call blocks until
            ' the server has answered.
            Dim results() As Object = Me.Invoke("CreateUpdatePedidosMasivosTrans", New Object() {DatosFactura})
            ' Unlike every other function here, the reply is a String. CType of Nothing yields
            ' Nothing, so an absent return value comes back as Nothing rather than as an empty
            ' string.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdatePedidosMasivosTransAsync(ByVal DatosFactura As System.Data.DataSet)
            ' Starts the submission without a userState token; use the two-argument overload when
            ' several submissions may be in flight and their replies need matching.
            Me.CreateUpdatePedidosMasivosTransAsync(DatosFactura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdatePedidosMasivosTransAsync(ByVal DatosFactura As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateUpdatePedidosMasivosTransOperationCompleted Is Nothing) Then
                Me.CreateUpdatePedidosMasivosTransOperationCompleted = AddressOf Me.OnCreateUpdatePedidosMasivosTransOperationCompleted
            End If
            ' The argument array holds a reference to the caller's DataSet. Changing that DataSet
            ' while the call is in flight risks altering what is sent, so leave it untouched until
            ' the Completed event fires.
            Me.InvokeAsync("CreateUpdatePedidosMasivosTrans", New Object() {DatosFactura}, Me.CreateUpdatePedidosMasivosTransOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the DataSet submission. The value inside Results is this
        ''' operation's String return value, not a DataSet.
        ''' </summary>
        Private Sub OnCreateUpdatePedidosMasivosTransOperationCompleted(ByVal arg As Object)
            ' When nothing is attached to CreateUpdatePedidosMasivosTransCompleted, the outcome of
            ' the submission, including any error, is never seen by the caller.
            If (Not (Me.CreateUpdatePedidosMasivosTransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdatePedidosMasivosTransCompleted(Me, New CreateUpdatePedidosMasivosTransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetVerificaFacturaEnEspera", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificaFacturaEnEspera(ByVal NDocumento As String) As System.Data.DataSet
            ' A single NDocumento string is the only argument. The reply DataSet is returned as
            ' the server built it, and nothing here checks that it has any tables or rows.
            Dim results() As Object = Me.Invoke("GetVerificaFacturaEnEspera", New Object() {NDocumento})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerificaFacturaEnEsperaAsync(ByVal NDocumento As String)
            Me.GetVerificaFacturaEnEsperaAsync(NDocumento, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerificaFacturaEnEsperaAsync(ByVal NDocumento As String, ByVal userState As Object)
            ' GetVerificaFacturaEnEsperaAsync uses the same create-once delegate field as the
            ' other operations. Each operation has its own field, so the first call of one
            ' operation does not set up another's.
            If (Me.GetVerificaFacturaEnEsperaOperationCompleted Is Nothing) Then
                Me.GetVerificaFacturaEnEsperaOperationCompleted = AddressOf Me.OnGetVerificaFacturaEnEsperaOperationCompleted
            End If
            ' The userState given here comes back unchanged in the Completed event, which makes it
            ' the way to match replies to requests when several checks run at once.
            Me.InvokeAsync("GetVerificaFacturaEnEspera", New Object() {NDocumento}, Me.GetVerificaFacturaEnEsperaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerificaFacturaEnEsperaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVerificaFacturaEnEsperaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when at least one handler is attached. The event argument type is
                ' specific to GetVerificaFacturaEnEspera, so handlers of other operations cannot
                ' be attached to it by mistake.
                RaiseEvent GetVerificaFacturaEnEsperaCompleted(Me, New GetVerificaFacturaEnEsperaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetListadoFacturasTotalDescuento", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasTotalDescuento(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String) As System.Data.DataSet
            ' FechaDesde and FechaHasta are sent as full Date values, including their time of day.
            ' Callers who want whole days must set the times themselves before calling.
            Dim results() As Object = Me.Invoke("GetListadoFacturasTotalDescuento", New Object() {FechaDesde, FechaHasta, CodigoCaja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasTotalDescuentoAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String)
            ' Forwards the same three arguments in the same order, adding Nothing as userState.
            Me.GetListadoFacturasTotalDescuentoAsync(FechaDesde, FechaHasta, CodigoCaja, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasTotalDescuentoAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal userState As Object)
            If (Me.GetListadoFacturasTotalDescuentoOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasTotalDescuentoOperationCompleted = AddressOf Me.OnGetListadoFacturasTotalDescuentoOperationCompleted
            End If
            ' The order in this array must match the blocking GetListadoFacturasTotalDescuento,
            ' because InvokeAsync serializes the values by position using the metadata found under
            ' that name.
            Me.InvokeAsync("GetListadoFacturasTotalDescuento", New Object() {FechaDesde, FechaHasta, CodigoCaja}, Me.GetListadoFacturasTotalDescuentoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoFacturasTotalDescuentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasTotalDescuentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the four values from the base class into
                ' GetListadoFacturasTotalDescuentoCompletedEventArgs in the order Results, Error,
                ' Cancelled, UserState, the order shared by every handler here.
                RaiseEvent GetListadoFacturasTotalDescuentoCompleted(Me, New GetListadoFacturasTotalDescuentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/ConsultarVentasDetalle", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarVentasDetalle(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Moneda As String) As System.Data.DataSet
            ' Four values are serialized in declaration order: the two dates, then CodigoCaja,
            ' then Moneda.
            Dim results() As Object = Me.Invoke("ConsultarVentasDetalle", New Object() {FechaDesde, FechaHasta, CodigoCaja, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarVentasDetalleAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Moneda As String)
            ' Leaves userState as Nothing, so callers who need to tell detail requests apart
            ' should call the five-argument overload instead.
            Me.ConsultarVentasDetalleAsync(FechaDesde, FechaHasta, CodigoCaja, Moneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarVentasDetalleAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.ConsultarVentasDetalleOperationCompleted Is Nothing) Then
                Me.ConsultarVentasDetalleOperationCompleted = AddressOf Me.OnConsultarVentasDetalleOperationCompleted
            End If
            ' Besides the parameters, InvokeAsync receives the stored callback and userState,
            ' which are not sent to the server; only the object array becomes the request body.
            Me.InvokeAsync("ConsultarVentasDetalle", New Object() {FechaDesde, FechaHasta, CodigoCaja, Moneda}, Me.ConsultarVentasDetalleOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarVentasDetalleOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarVentasDetalleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultarVentasDetalleCompleted(Me, New ConsultarVentasDetalleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/ConsultarVentasConDescuento", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultarVentasConDescuento(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal TipoDescuento As String, ByVal Moneda As String) As System.Data.DataSet
            ' TipoDescuento sits between CodigoCaja and Moneda. Because values are matched by
            ' position, swapping two String arguments still compiles but sends each value under
            ' the other's element name.
            Dim results() As Object = Me.Invoke("ConsultarVentasConDescuento", New Object() {FechaDesde, FechaHasta, CodigoCaja, TipoDescuento, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConsultarVentasConDescuentoAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal TipoDescuento As String, ByVal Moneda As String)
            Me.ConsultarVentasConDescuentoAsync(FechaDesde, FechaHasta, CodigoCaja, TipoDescuento, Moneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConsultarVentasConDescuentoAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoCaja As String, ByVal TipoDescuento As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.ConsultarVentasConDescuentoOperationCompleted Is Nothing) Then
                Me.ConsultarVentasConDescuentoOperationCompleted = AddressOf Me.OnConsultarVentasConDescuentoOperationCompleted
            End If
            ' For a call with TipoDescuento "X" and Moneda "Y", the array becomes {FechaDesde,
            ' FechaHasta, CodigoCaja, "X", "Y"}, the same layout as the blocking call.
            Me.InvokeAsync("ConsultarVentasConDescuento", New Object() {FechaDesde, FechaHasta, CodigoCaja, TipoDescuento, Moneda}, Me.ConsultarVentasConDescuentoOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultarVentasConDescuentoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultarVentasConDescuentoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Like every completion handler here, this runs once per finished call, whether
                ' the call succeeded, failed or was cancelled.
                RaiseEvent ConsultarVentasConDescuentoCompleted(Me, New ConsultarVentasConDescuentoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetFacturaLineReporteDescto", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturaLineReporteDescto(ByVal NroFactura As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' NroFactura, CodCaja and CodApertura are all sent as strings, so any numeric codes
            ' must be formatted by the caller before the call.
            Dim results() As Object = Me.Invoke("GetFacturaLineReporteDescto", New Object() {NroFactura, CodCaja, CodApertura})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFacturaLineReporteDesctoAsync(ByVal NroFactura As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetFacturaLineReporteDesctoAsync(NroFactura, CodCaja, CodApertura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetFacturaLineReporteDesctoAsync(ByVal NroFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.GetFacturaLineReporteDesctoOperationCompleted Is Nothing) Then
                Me.GetFacturaLineReporteDesctoOperationCompleted = AddressOf Me.OnGetFacturaLineReporteDesctoOperationCompleted
            End If
            ' Three string arguments and the shared callback field; once set, the delegate in
            ' GetFacturaLineReporteDesctoOperationCompleted is never replaced by this code.
            Me.InvokeAsync("GetFacturaLineReporteDescto", New Object() {NroFactura, CodCaja, CodApertura}, Me.GetFacturaLineReporteDesctoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetFacturaLineReporteDesctoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturaLineReporteDesctoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturaLineReporteDesctoCompleted(Me, New GetFacturaLineReporteDesctoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetListadoReporteTopVentas", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteTopVentas(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Rango As String, ByVal Orden As String, ByVal GrupoArticulo As String, ByVal Categoria As String, ByVal Moneda As String) As System.Data.DataSet
            ' Seven values are sent. Rango and Orden are strings, so any limit or sort choice
            ' travels as text whose format only the server checks.
            Dim results() As Object = Me.Invoke("GetListadoReporteTopVentas", New Object() {FechaInicio, FechaFin, Rango, Orden, GrupoArticulo, Categoria, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteTopVentasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Rango As String, ByVal Orden As String, ByVal GrupoArticulo As String, ByVal Categoria As String, ByVal Moneda As String)
            ' Forwards all seven arguments unchanged and in order, with Nothing as userState.
            Me.GetListadoReporteTopVentasAsync(FechaInicio, FechaFin, Rango, Orden, GrupoArticulo, Categoria, Moneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteTopVentasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Rango As String, ByVal Orden As String, ByVal GrupoArticulo As String, ByVal Categoria As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetListadoReporteTopVentasOperationCompleted Is Nothing) Then
                Me.GetListadoReporteTopVentasOperationCompleted = AddressOf Me.OnGetListadoReporteTopVentasOperationCompleted
            End If
            ' The seven-element array must keep the exact order of the blocking
            ' GetListadoReporteTopVentas signature, from FechaInicio through Moneda.
            Me.InvokeAsync("GetListadoReporteTopVentas", New Object() {FechaInicio, FechaFin, Rango, Orden, GrupoArticulo, Categoria, Moneda}, Me.GetListadoReporteTopVentasOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoReporteTopVentasOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoReporteTopVentasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoReporteTopVentasCompleted(Me, New GetListadoReporteTopVentasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetEnvioArticuloReposicion", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEnvioArticuloReposicion() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array (upper bound -1), which is how an operation
            ' with no parameters is invoked; the reply is still read from element 0 of the
            ' results.
            Dim results() As Object = Me.Invoke("GetEnvioArticuloReposicion", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEnvioArticuloReposicionAsync()
            ' With no parameters to pass, this overload only supplies Nothing as userState.
            Me.GetEnvioArticuloReposicionAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEnvioArticuloReposicionAsync(ByVal userState As Object)
            ' With no parameters, userState is the only value that can distinguish two concurrent
            ' GetEnvioArticuloReposicion replies in the Completed handler.
            If (Me.GetEnvioArticuloReposicionOperationCompleted Is Nothing) Then
                Me.GetEnvioArticuloReposicionOperationCompleted = AddressOf Me.OnGetEnvioArticuloReposicionOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking call, so the request element
            ' carries no child values.
            Me.InvokeAsync("GetEnvioArticuloReposicion", New Object(-1) {}, Me.GetEnvioArticuloReposicionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEnvioArticuloReposicionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetEnvioArticuloReposicionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEnvioArticuloReposicionCompleted(Me, New GetEnvioArticuloReposicionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetReposicionTabla", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReposicionTabla(ByVal Codigo As String) As System.Data.DataSet
            ' Codigo is the only value sent. If the server returns no DataSet, this function
            ' returns Nothing.
            Dim results() As Object = Me.Invoke("GetReposicionTabla", New Object() {Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReposicionTablaAsync(ByVal Codigo As String)
            Me.GetReposicionTablaAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReposicionTablaAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetReposicionTablaOperationCompleted Is Nothing) Then
                Me.GetReposicionTablaOperationCompleted = AddressOf Me.OnGetReposicionTablaOperationCompleted
            End If
            ' A single-value array; the stored delegate routes the reply to
            ' OnGetReposicionTablaOperationCompleted.
            Me.InvokeAsync("GetReposicionTabla", New Object() {Codigo}, Me.GetReposicionTablaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReposicionTablaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReposicionTablaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' GetReposicionTablaCompletedEventArgs receives the raw Results array, so the
                ' DataSet is still at index 0 inside it.
                RaiseEvent GetReposicionTablaCompleted(Me, New GetReposicionTablaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetListadoReporteVentasPorCliente", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteVentasPorCliente(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Cedula As String, ByVal Moneda As String) As System.Data.DataSet
            ' Cedula and Moneda follow the date range as strings, in that order.
            Dim results() As Object = Me.Invoke("GetListadoReporteVentasPorCliente", New Object() {FechaInicio, FechaFin, Cedula, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteVentasPorClienteAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Cedula As String, ByVal Moneda As String)
            Me.GetListadoReporteVentasPorClienteAsync(FechaInicio, FechaFin, Cedula, Moneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteVentasPorClienteAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Cedula As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetListadoReporteVentasPorClienteOperationCompleted Is Nothing) Then
                Me.GetListadoReporteVentasPorClienteOperationCompleted = AddressOf Me.OnGetListadoReporteVentasPorClienteOperationCompleted
            End If
            ' Same four-value layout as the blocking function; a mismatch between the two would
            ' make the asynchronous path send different data from the synchronous one.
            Me.InvokeAsync("GetListadoReporteVentasPorCliente", New Object() {FechaInicio, FechaFin, Cedula, Moneda}, Me.GetListadoReporteVentasPorClienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoReporteVentasPorClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoReporteVentasPorClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoReporteVentasPorClienteCompleted(Me, New GetListadoReporteVentasPorClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetListadoReporteVentasPorClienteLine", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteVentasPorClienteLine(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal Moneda As String, ByVal TipoDoc As String) As System.Data.DataSet
            ' Five strings select one document's lines: NumFactura, CodCaja and CodApertura, then
            ' Moneda and TipoDoc. GetFacturaLineReporteDescto sends only the first three.
            Dim results() As Object = Me.Invoke("GetListadoReporteVentasPorClienteLine", New Object() {NumFactura, CodCaja, CodApertura, Moneda, TipoDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteVentasPorClienteLineAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal Moneda As String, ByVal TipoDoc As String)
            Me.GetListadoReporteVentasPorClienteLineAsync(NumFactura, CodCaja, CodApertura, Moneda, TipoDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteVentasPorClienteLineAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal Moneda As String, ByVal TipoDoc As String, ByVal userState As Object)
            If (Me.GetListadoReporteVentasPorClienteLineOperationCompleted Is Nothing) Then
                Me.GetListadoReporteVentasPorClienteLineOperationCompleted = AddressOf Me.OnGetListadoReporteVentasPorClienteLineOperationCompleted
            End If
            ' The array order NumFactura, CodCaja, CodApertura, Moneda, TipoDoc must stay
            ' identical to the blocking signature.
            Me.InvokeAsync("GetListadoReporteVentasPorClienteLine", New Object() {NumFactura, CodCaja, CodApertura, Moneda, TipoDoc}, Me.GetListadoReporteVentasPorClienteLineOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoReporteVentasPorClienteLineOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoReporteVentasPorClienteLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors from this operation reach the caller only through the event arguments'
                ' Error value, never as an exception thrown from the Async call itself.
                RaiseEvent GetListadoReporteVentasPorClienteLineCompleted(Me, New GetListadoReporteVentasPorClienteLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetListadoReporteFacturasPorClienteTodas", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoReporteFacturasPorClienteTodas(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCliente As String, ByVal Moneda As String) As System.Data.DataSet
            ' Same argument layout as GetListadoReporteVentasPorCliente, with CodCliente in the
            ' place of Cedula.
            Dim results() As Object = Me.Invoke("GetListadoReporteFacturasPorClienteTodas", New Object() {FechaInicio, FechaFin, CodCliente, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteFacturasPorClienteTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCliente As String, ByVal Moneda As String)
            Me.GetListadoReporteFacturasPorClienteTodasAsync(FechaInicio, FechaFin, CodCliente, Moneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoReporteFacturasPorClienteTodasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCliente As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetListadoReporteFacturasPorClienteTodasOperationCompleted Is Nothing) Then
                Me.GetListadoReporteFacturasPorClienteTodasOperationCompleted = AddressOf Me.OnGetListadoReporteFacturasPorClienteTodasOperationCompleted
            End If
            ' The four values are serialized in the same order as in
            ' GetListadoReporteFacturasPorClienteTodas.
            Me.InvokeAsync("GetListadoReporteFacturasPorClienteTodas", New Object() {FechaInicio, FechaFin, CodCliente, Moneda}, Me.GetListadoReporteFacturasPorClienteTodasOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoReporteFacturasPorClienteTodasOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoReporteFacturasPorClienteTodasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data for GetListadoReporteFacturasPorClienteTodasCompleted
                ' handlers, passing the caller's userState back unchanged.
                RaiseEvent GetListadoReporteFacturasPorClienteTodasCompleted(Me, New GetListadoReporteFacturasPorClienteTodasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetOperacionesPorHora", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOperacionesPorHora(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal HoraInicio As Date, ByVal HoraFin As Date, ByVal CodCaja As String, ByVal Moneda As String) As System.Data.DataSet
            ' HoraInicio and HoraFin are full Date values, so each is serialized with a date part
            ' as well as a time. This signature cannot send a bare time of day. The array carries
            ' six values: the two dates, the two hours, CodCaja and Moneda.
            Dim results() As Object = Me.Invoke("GetOperacionesPorHora", New Object() {FechaInicio, FechaFin, HoraInicio, HoraFin, CodCaja, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetOperacionesPorHoraAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal HoraInicio As Date, ByVal HoraFin As Date, ByVal CodCaja As String, ByVal Moneda As String)
            ' Forwards all six arguments in order with Nothing as userState, matching the shape of
            ' every other short Async overload in this class.
            Me.GetOperacionesPorHoraAsync(FechaInicio, FechaFin, HoraInicio, HoraFin, CodCaja, Moneda, Nothing)
        End Sub
        
    End Class
    
End Namespace
