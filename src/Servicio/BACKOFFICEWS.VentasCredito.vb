' Exposes a set of remote SOAP report queries about sales, credit invoices, payments against them
' and commissions as ordinary methods on a client proxy, each returning a DataSet. Most operations
' come in three forms: a blocking function that calls Invoke and casts the first result, an Async
' overload without userState that forwards Nothing, and a full Async overload that starts
' InvokeAsync with a callback. That callback is created lazily and cached in a per-operation
' field, and when the reply arrives it unwraps the base class's InvokeCompletedEventArgs into a
' typed completion event. For each operation, the name string, the argument order, the callback
' field, the handler and the event must all match, or replies go to the wrong place or the call
' fails.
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
        Public Overloads Sub GetReporteListadoFacturasDespachadasAsync(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String)
            ' This overload passes Nothing as userState. Completions from it cannot be told apart
            ' by state. The base class tracks pending async calls by their userState, so
            ' overlapping calls on one proxy instance should each get a distinct userState through
            ' the full overload.
            Me.GetReporteListadoFacturasDespachadasAsync(FiltrarFecha, FechaInicio, FechaFin, CodCaja, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReporteListadoFacturasDespachadasAsync(ByVal FiltrarFecha As Boolean, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodCaja As String, ByVal userState As Object)
            ' The callback delegate is built on first use and kept in the field. Later calls reuse
            ' that same delegate instead of allocating a new one, so this check only does work the
            ' first time an operation runs on an instance.
            If (Me.GetReporteListadoFacturasDespachadasOperationCompleted Is Nothing) Then
                Me.GetReporteListadoFacturasDespachadasOperationCompleted = AddressOf Me.OnGetReporteListadoFacturasDespachadasOperationCompleted
            End If
            ' The name string must equal the name of this operation's SOAP method on the proxy,
            ' because the base class finds the method's SOAP metadata by that name. The array must
            ' hold the arguments in that method's parameter order. Control returns at once, and
            ' the reply is later handed to the cached callback together with userState.
            Me.InvokeAsync("GetReporteListadoFacturasDespachadas", New Object() {FiltrarFecha, FechaInicio, FechaFin, CodCaja}, Me.GetReporteListadoFacturasDespachadasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this when the asynchronous request ends, whether it succeeded,
        ''' failed or was cancelled. The arg parameter is the InvokeCompletedEventArgs the base
        ''' class built, so the cast below relies on that contract.
        ''' </summary>
        Private Sub OnGetReporteListadoFacturasDespachadasOperationCompleted(ByVal arg As Object)
            ' The hidden CompletedEvent field holds the event's handler list. When no handler is
            ' subscribed, the whole outcome is dropped without a trace, and that includes any
            ' server error or transport exception.
            If (Not (Me.GetReporteListadoFacturasDespachadasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on as the raw object array, together with Error, Cancelled and
                ' the caller's original userState. Pulling the DataSet out of element zero is left
                ' to the typed event-args class.
                RaiseEvent GetReporteListadoFacturasDespachadasCompleted(Me, New GetReporteListadoFacturasDespachadasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteComisionPorRepartidor", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteComisionPorRepartidor(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodVendedor As String, ByVal Moneda As String) As System.Data.DataSet
            ' Invoke blocks the calling thread until the server replies or the timeout inherited
            ' from the base class runs out. A SOAP fault from the server comes back here as a
            ' thrown exception, not as a return value.
            Dim results() As Object = Me.Invoke("GetReporteComisionPorRepartidor", New Object() {FechaDesde, FechaHasta, CodVendedor, Moneda})
            ' Element zero of the result array is the operation's return value. CType throws
            ' InvalidCastException if that element deserialized to something other than a DataSet.
            ' If the server returned nothing, it yields Nothing, so callers should check for
            ' Nothing before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReporteComisionPorRepartidorAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodVendedor As String, ByVal Moneda As String)
            ' This is the same forwarding step as the other short overloads. With a Nothing
            ' userState, a handler cannot tell which of several requests to this operation a given
            ' completion belongs to.
            Me.GetReporteComisionPorRepartidorAsync(FechaDesde, FechaHasta, CodVendedor, Moneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReporteComisionPorRepartidorAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodVendedor As String, ByVal Moneda As String, ByVal userState As Object)
            ' Each operation has its own callback field and handler. Completions of different
            ' operations that are pending at the same time are therefore never routed through one
            ' shared delegate.
            If (Me.GetReporteComisionPorRepartidorOperationCompleted Is Nothing) Then
                Me.GetReporteComisionPorRepartidorOperationCompleted = AddressOf Me.OnGetReporteComisionPorRepartidorOperationCompleted
            End If
            ' FechaDesde and FechaHasta are Date values, so they are always serialized. A Date can
            ' never be Nothing, and a value the caller left unset goes out as the type's default.
            Me.InvokeAsync("GetReporteComisionPorRepartidor", New Object() {FechaDesde, FechaHasta, CodVendedor, Moneda}, Me.GetReporteComisionPorRepartidorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler follows the same unwrap-and-raise steps as the other completion handlers.
        ''' The only difference is that it builds the event-args type for this operation.
        ''' </summary>
        Private Sub OnGetReporteComisionPorRepartidorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteComisionPorRepartidorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Because the call was started through InvokeAsync, this event is raised on the
                ' synchronization context captured at start. A handler subscribed from a UI thread
                ' can therefore update controls without marshalling.
                RaiseEvent GetReporteComisionPorRepartidorCompleted(Me, New GetReporteComisionPorRepartidorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoVentasPorProducto", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVentasPorProducto(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String) As System.Data.DataSet
            ' This sends seven positional arguments, five of them strings. Swapping two string
            ' filters, such as Articulo and Grupo, still compiles, but each value is then sent
            ' under the other parameter's element name.
            Dim results() As Object = Me.Invoke("GetListadoVentasPorProducto", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria})
            ' The cast works the same way as in the other blocking calls. A missing result becomes
            ' Nothing, and a result of the wrong type throws instead of returning.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoVentasPorProductoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String)
            ' This forwards the seven filters unchanged, in the same order, with a Nothing
            ' userState.
            Me.GetListadoVentasPorProductoAsync(Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoVentasPorProductoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String, ByVal userState As Object)
            ' The cached delegate here is separate from the one used by the summarized listing
            ' below, even though both take identical parameters.
            If (Me.GetListadoVentasPorProductoOperationCompleted Is Nothing) Then
                Me.GetListadoVentasPorProductoOperationCompleted = AddressOf Me.OnGetListadoVentasPorProductoOperationCompleted
            End If
            ' The argument array repeats the order of the blocking function. If a parameter is
            ' added to GetListadoVentasPorProducto, it has to be added in the matching position
            ' here and in the short overload as well.
            Me.InvokeAsync("GetListadoVentasPorProducto", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria}, Me.GetListadoVentasPorProductoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion for the detailed product listing. Its event-args type differs from the
        ''' summarized variant's, so handlers for the two cannot be mixed.
        ''' </summary>
        Private Sub OnGetListadoVentasPorProductoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoVentasPorProductoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled and Error are passed through unchanged. A subscriber has to check them
                ' before trusting the result array.
                RaiseEvent GetListadoVentasPorProductoCompleted(Me, New GetListadoVentasPorProductoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoVentasPorProductoResumido", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoVentasPorProductoResumido(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String) As System.Data.DataSet
            ' This takes the same seven filters in the same order as GetListadoVentasPorProducto;
            ' only the operation name and its SOAP action differ. Switching a caller between the
            ' detailed and summarized listings needs no change to the argument list.
            Dim results() As Object = Me.Invoke("GetListadoVentasPorProductoResumido", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoVentasPorProductoResumidoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String)
            ' This forwards with a Nothing userState, following the same pattern as the other
            ' convenience overloads.
            Me.GetListadoVentasPorProductoResumidoAsync(Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoVentasPorProductoResumidoAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Articulo As String, ByVal Grupo As String, ByVal Categoria As String, ByVal userState As Object)
            If (Me.GetListadoVentasPorProductoResumidoOperationCompleted Is Nothing) Then
                Me.GetListadoVentasPorProductoResumidoOperationCompleted = AddressOf Me.OnGetListadoVentasPorProductoResumidoOperationCompleted
            End If
            ' The name string here must match this summarized operation, not the detailed one.
            ' Reusing the other name by mistake would still return a DataSet, but it would carry
            ' the other report's layout.
            Me.InvokeAsync("GetListadoVentasPorProductoResumido", New Object() {Caja, FechaInicio, FechaFin, Moneda, Articulo, Grupo, Categoria}, Me.GetListadoVentasPorProductoResumidoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This unwraps the base class's completion data into the summarized listing's own event.
        ''' </summary>
        Private Sub OnGetListadoVentasPorProductoResumidoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoVentasPorProductoResumidoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoVentasPorProductoResumidoCompleted(Me, New GetListadoVentasPorProductoResumidoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteComisionPorMarca", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteComisionPorMarca(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Marca As String, ByVal CodVendedor As String, ByVal Moneda As String, ByVal Resumido As Boolean) As System.Data.DataSet
            ' Resumido is a Boolean, so it is always sent with a definite value, unlike the string
            ' filters, which may be Nothing. It sits last in the array, after Moneda, and must
            ' stay there to keep the positional order.
            Dim results() As Object = Me.Invoke("GetReporteComisionPorMarca", New Object() {FechaDesde, FechaHasta, Marca, CodVendedor, Moneda, Resumido})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReporteComisionPorMarcaAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Marca As String, ByVal CodVendedor As String, ByVal Moneda As String, ByVal Resumido As Boolean)
            ' This forwards all six report arguments, including the Resumido flag, with a Nothing
            ' userState.
            Me.GetReporteComisionPorMarcaAsync(FechaDesde, FechaHasta, Marca, CodVendedor, Moneda, Resumido, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReporteComisionPorMarcaAsync(ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal Marca As String, ByVal CodVendedor As String, ByVal Moneda As String, ByVal Resumido As Boolean, ByVal userState As Object)
            If (Me.GetReporteComisionPorMarcaOperationCompleted Is Nothing) Then
                ' The delegate is cached in this operation's own field, so repeated
                ' commission-by-brand requests share one callback.
                Me.GetReporteComisionPorMarcaOperationCompleted = AddressOf Me.OnGetReporteComisionPorMarcaOperationCompleted
            End If
            ' The order here is dates first, then Marca, CodVendedor, Moneda and Resumido. It
            ' differs from the commission-by-delivery request above, where CodVendedor directly
            ' follows the dates.
            Me.InvokeAsync("GetReporteComisionPorMarca", New Object() {FechaDesde, FechaHasta, Marca, CodVendedor, Moneda, Resumido}, Me.GetReporteComisionPorMarcaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReporteComisionPorMarcaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetReporteComisionPorMarcaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event carries the Resumido request's outcome without recording which flag
                ' value produced it. A caller that issues both variants should tell them apart
                ' through userState.
                RaiseEvent GetReporteComisionPorMarcaCompleted(Me, New GetReporteComisionPorMarcaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoFacturasCreditoCabecera", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasCreditoCabecera(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Cliente As String, ByVal Vendedor As String) As System.Data.DataSet
            ' This starts with CodCaja, then the date range, then Moneda, Cliente and Vendedor.
            ' The same six-argument shape recurs in the two listings of payments against credit
            ' invoices further down.
            Dim results() As Object = Me.Invoke("GetListadoFacturasCreditoCabecera", New Object() {CodCaja, FechaInicio, FechaFin, Moneda, Cliente, Vendedor})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasCreditoCabeceraAsync(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Cliente As String, ByVal Vendedor As String)
            ' This forwards with a Nothing userState, so the handler sees the request only through
            ' the event, not through any state the caller attached.
            Me.GetListadoFacturasCreditoCabeceraAsync(CodCaja, FechaInicio, FechaFin, Moneda, Cliente, Vendedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasCreditoCabeceraAsync(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Cliente As String, ByVal Vendedor As String, ByVal userState As Object)
            If (Me.GetListadoFacturasCreditoCabeceraOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasCreditoCabeceraOperationCompleted = AddressOf Me.OnGetListadoFacturasCreditoCabeceraOperationCompleted
            End If
            ' The argument order mirrors the blocking function exactly. A mismatch here would not
            ' be caught at compile time, because the array is typed as Object.
            Me.InvokeAsync("GetListadoFacturasCreditoCabecera", New Object() {CodCaja, FechaInicio, FechaFin, Moneda, Cliente, Vendedor}, Me.GetListadoFacturasCreditoCabeceraOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoFacturasCreditoCabeceraOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasCreditoCabeceraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the credit-invoice listing's completion event with the raw results,
                ' so the DataSet is reached through the event-args type.
                RaiseEvent GetListadoFacturasCreditoCabeceraCompleted(Me, New GetListadoFacturasCreditoCabeceraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDetallesVentasCredito", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDetallesVentasCredito(ByVal Ndoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal TipoDoc As String, ByVal Moneda As String) As System.Data.DataSet
            ' This request takes no date range. It is keyed only by the five string values Ndoc,
            ' CodCaja, CodApertura, TipoDoc and Moneda, each of which may be passed as Nothing.
            Dim results() As Object = Me.Invoke("GetDetallesVentasCredito", New Object() {Ndoc, CodCaja, CodApertura, TipoDoc, Moneda})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDetallesVentasCreditoAsync(ByVal Ndoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal TipoDoc As String, ByVal Moneda As String)
            ' This forwards the five keys with a Nothing userState, following the same pattern as
            ' the listing overloads.
            Me.GetDetallesVentasCreditoAsync(Ndoc, CodCaja, CodApertura, TipoDoc, Moneda, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDetallesVentasCreditoAsync(ByVal Ndoc As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal TipoDoc As String, ByVal Moneda As String, ByVal userState As Object)
            If (Me.GetDetallesVentasCreditoOperationCompleted Is Nothing) Then
                Me.GetDetallesVentasCreditoOperationCompleted = AddressOf Me.OnGetDetallesVentasCreditoOperationCompleted
            End If
            ' The array order is Ndoc, CodCaja, CodApertura, TipoDoc, Moneda. Since all five are
            ' strings, transposing any two goes unnoticed until the server returns unexpected
            ' rows.
            Me.InvokeAsync("GetDetallesVentasCredito", New Object() {Ndoc, CodCaja, CodApertura, TipoDoc, Moneda}, Me.GetDetallesVentasCreditoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDetallesVentasCreditoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDetallesVentasCreditoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This handler only raises the event and does no work on the DataSet, so any
                ' processing of the detail rows happens in subscribers.
                RaiseEvent GetDetallesVentasCreditoCompleted(Me, New GetDetallesVentasCreditoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoAbonosFacturasCreditoCabecera", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoAbonosFacturasCreditoCabecera(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Cliente As String, ByVal Vendedor As String) As System.Data.DataSet
            ' This uses the same six parameters in the same order as
            ' GetListadoFacturasCreditoCabecera. A caller holding one filter set can pass the same
            ' argument list to both requests.
            Dim results() As Object = Me.Invoke("GetListadoAbonosFacturasCreditoCabecera", New Object() {CodCaja, FechaInicio, FechaFin, Moneda, Cliente, Vendedor})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoAbonosFacturasCreditoCabeceraAsync(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Cliente As String, ByVal Vendedor As String)
            ' This forwards with a Nothing userState, so concurrent payment-listing requests on
            ' one instance need the full overload with distinct states.
            Me.GetListadoAbonosFacturasCreditoCabeceraAsync(CodCaja, FechaInicio, FechaFin, Moneda, Cliente, Vendedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoAbonosFacturasCreditoCabeceraAsync(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Cliente As String, ByVal Vendedor As String, ByVal userState As Object)
            If (Me.GetListadoAbonosFacturasCreditoCabeceraOperationCompleted Is Nothing) Then
                Me.GetListadoAbonosFacturasCreditoCabeceraOperationCompleted = AddressOf Me.OnGetListadoAbonosFacturasCreditoCabeceraOperationCompleted
            End If
            ' The callback field here belongs to this payment listing alone, separate from the
            ' credit-invoice listing that shares its parameter shape.
            Me.InvokeAsync("GetListadoAbonosFacturasCreditoCabecera", New Object() {CodCaja, FechaInicio, FechaFin, Moneda, Cliente, Vendedor}, Me.GetListadoAbonosFacturasCreditoCabeceraOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoAbonosFacturasCreditoCabeceraOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoAbonosFacturasCreditoCabeceraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoAbonosFacturasCreditoCabeceraCompleted(Me, New GetListadoAbonosFacturasCreditoCabeceraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDetallesAbonosVentasCredito", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDetallesAbonosVentasCredito(ByVal NFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal RefFacturaCred As String) As System.Data.DataSet
            ' Like the other detail request, this one is keyed by strings instead of dates. Here
            ' the keys are NFactura, CodCaja, CodApertura and RefFacturaCred, in that fixed order.
            Dim results() As Object = Me.Invoke("GetDetallesAbonosVentasCredito", New Object() {NFactura, CodCaja, CodApertura, RefFacturaCred})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDetallesAbonosVentasCreditoAsync(ByVal NFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal RefFacturaCred As String)
            ' This forwards the four keys unchanged with a Nothing userState.
            Me.GetDetallesAbonosVentasCreditoAsync(NFactura, CodCaja, CodApertura, RefFacturaCred, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDetallesAbonosVentasCreditoAsync(ByVal NFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal RefFacturaCred As String, ByVal userState As Object)
            If (Me.GetDetallesAbonosVentasCreditoOperationCompleted Is Nothing) Then
                Me.GetDetallesAbonosVentasCreditoOperationCompleted = AddressOf Me.OnGetDetallesAbonosVentasCreditoOperationCompleted
            End If
            ' The name string and the four-element array must stay aligned with
            ' GetDetallesAbonosVentasCredito's signature for the base class to serialize the
            ' request correctly.
            Me.InvokeAsync("GetDetallesAbonosVentasCredito", New Object() {NFactura, CodCaja, CodApertura, RefFacturaCred}, Me.GetDetallesAbonosVentasCreditoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDetallesAbonosVentasCreditoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDetallesAbonosVentasCreditoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the payment-detail completion event with the outcome passed on as
                ' is, including a cancelled or failed call.
                RaiseEvent GetDetallesAbonosVentasCreditoCompleted(Me, New GetDetallesAbonosVentasCreditoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoAbonosFacturasCreditoReporte", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoAbonosFacturasCreditoReporte(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Cliente As String, ByVal Vendedor As String) As System.Data.DataSet
            ' This is a third request with the CodCaja, dates, Moneda, Cliente, Vendedor shape.
            ' Only the operation name separates it from the two payment and credit listings above,
            ' so the name string is what selects the report.
            Dim results() As Object = Me.Invoke("GetListadoAbonosFacturasCreditoReporte", New Object() {CodCaja, FechaInicio, FechaFin, Moneda, Cliente, Vendedor})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoAbonosFacturasCreditoReporteAsync(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Cliente As String, ByVal Vendedor As String)
            ' This forwards with a Nothing userState, following the same pattern as the other
            ' overloads.
            Me.GetListadoAbonosFacturasCreditoReporteAsync(CodCaja, FechaInicio, FechaFin, Moneda, Cliente, Vendedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoAbonosFacturasCreditoReporteAsync(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Moneda As String, ByVal Cliente As String, ByVal Vendedor As String, ByVal userState As Object)
            If (Me.GetListadoAbonosFacturasCreditoReporteOperationCompleted Is Nothing) Then
                Me.GetListadoAbonosFacturasCreditoReporteOperationCompleted = AddressOf Me.OnGetListadoAbonosFacturasCreditoReporteOperationCompleted
            End If
            ' The operation name here must end in Reporte. If the Cabecera name were used, the
            ' request would go to the other listing with no error.
            Me.InvokeAsync("GetListadoAbonosFacturasCreditoReporte", New Object() {CodCaja, FechaInicio, FechaFin, Moneda, Cliente, Vendedor}, Me.GetListadoAbonosFacturasCreditoReporteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoAbonosFacturasCreditoReporteOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoAbonosFacturasCreditoReporteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the report variant's own completion event, which is separate from
                ' the Cabecera payment listing's event.
                RaiseEvent GetListadoAbonosFacturasCreditoReporteCompleted(Me, New GetListadoAbonosFacturasCreditoReporteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoFacturasCreditoPorCobrar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasCreditoPorCobrar(ByVal CodCliente As String, ByVal CodCaja As String, ByVal FiltrarFechas As Boolean, ByVal FechaDesde As Date, ByVal FechaHasta As Date) As System.Data.DataSet
            ' FiltrarFechas is sent alongside the two dates. Both Date values are serialized
            ' whatever the flag holds, so a caller who sets the flag to False still sends whatever
            ' dates it passed.
            Dim results() As Object = Me.Invoke("GetListadoFacturasCreditoPorCobrar", New Object() {CodCliente, CodCaja, FiltrarFechas, FechaDesde, FechaHasta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasCreditoPorCobrarAsync(ByVal CodCliente As String, ByVal CodCaja As String, ByVal FiltrarFechas As Boolean, ByVal FechaDesde As Date, ByVal FechaHasta As Date)
            ' This forwards CodCliente, CodCaja, the flag and both dates with a Nothing userState.
            Me.GetListadoFacturasCreditoPorCobrarAsync(CodCliente, CodCaja, FiltrarFechas, FechaDesde, FechaHasta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasCreditoPorCobrarAsync(ByVal CodCliente As String, ByVal CodCaja As String, ByVal FiltrarFechas As Boolean, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal userState As Object)
            If (Me.GetListadoFacturasCreditoPorCobrarOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasCreditoPorCobrarOperationCompleted = AddressOf Me.OnGetListadoFacturasCreditoPorCobrarOperationCompleted
            End If
            ' The order is client, register, flag, then the dates. It differs from the
            ' dispatched-invoice request, where the flag comes first and the register code comes
            ' last.
            Me.InvokeAsync("GetListadoFacturasCreditoPorCobrar", New Object() {CodCliente, CodCaja, FiltrarFechas, FechaDesde, FechaHasta}, Me.GetListadoFacturasCreditoPorCobrarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoFacturasCreditoPorCobrarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasCreditoPorCobrarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the receivables listing's completion event with the raw results and
                ' the error and cancel state.
                RaiseEvent GetListadoFacturasCreditoPorCobrarCompleted(Me, New GetListadoFacturasCreditoPorCobrarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoFacturasCreditoPlazoVencido", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasCreditoPlazoVencido(ByVal CodCliente As String, ByVal FiltrarFechas As Boolean, ByVal FechaDesde As Date, ByVal FechaHasta As Date) As System.Data.DataSet
            ' This request has no register argument; only CodCliente, the date flag and the two
            ' dates are sent. It takes four arguments where the receivables listing above takes
            ' five.
            Dim results() As Object = Me.Invoke("GetListadoFacturasCreditoPlazoVencido", New Object() {CodCliente, FiltrarFechas, FechaDesde, FechaHasta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasCreditoPlazoVencidoAsync(ByVal CodCliente As String, ByVal FiltrarFechas As Boolean, ByVal FechaDesde As Date, ByVal FechaHasta As Date)
            ' This forwards the four arguments with a Nothing userState.
            Me.GetListadoFacturasCreditoPlazoVencidoAsync(CodCliente, FiltrarFechas, FechaDesde, FechaHasta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoFacturasCreditoPlazoVencidoAsync(ByVal CodCliente As String, ByVal FiltrarFechas As Boolean, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal userState As Object)
            If (Me.GetListadoFacturasCreditoPlazoVencidoOperationCompleted Is Nothing) Then
                Me.GetListadoFacturasCreditoPlazoVencidoOperationCompleted = AddressOf Me.OnGetListadoFacturasCreditoPlazoVencidoOperationCompleted
            End If
            ' The array must keep CodCliente first and the flag before the dates, matching the
            ' blocking function's parameters position for position.
            Me.InvokeAsync("GetListadoFacturasCreditoPlazoVencido", New Object() {CodCliente, FiltrarFechas, FechaDesde, FechaHasta}, Me.GetListadoFacturasCreditoPlazoVencidoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListadoFacturasCreditoPlazoVencidoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasCreditoPlazoVencidoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This raises the overdue-invoice completion event. Subscribers receive the same
                ' Results, Error, Cancelled and UserState the base class reported.
                RaiseEvent GetListadoFacturasCreditoPlazoVencidoCompleted(Me, New GetListadoFacturasCreditoPlazoVencidoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturasPorCashea", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturasPorCashea(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' This sends only the register code and the date range, with no currency or client
            ' filter. Element zero is cast to DataSet in the same way as in the other blocking
            ' calls.
            Dim results() As Object = Me.Invoke("GetFacturasPorCashea", New Object() {Caja, FechaInicio, FechaFin})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetFacturasPorCasheaAsync(ByVal Caja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date)
            ' This forwards the three arguments with a Nothing userState to the overload that
            ' carries the state through the asynchronous call.
            Me.GetFacturasPorCasheaAsync(Caja, FechaInicio, FechaFin, Nothing)
        End Sub
        
    End Class
    
End Namespace
