' Exposes remote SOAP operations as methods on a web service client, so callers pass strings,
' decimals, dates and DataSets and get DataSets, strings or an Integer back instead of handling
' XML. Every operation follows one pattern. A blocking function passes its arguments, in order, to
' the base class Invoke and casts the first returned element. Two Async overloads start the same
' operation without blocking: the longer one stores a completion callback in a per-operation field
' the first time it runs and passes it to InvokeAsync. When the call ends, a private handler turns
' the base class completion data into a typed Completed event.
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
        Public Overloads Sub GetArticulosPorProveedorAsync(ByVal CodAlmacen As String, ByVal CodProveedor As String)
            ' Passes Nothing as the user state, so if several calls started through this overload
            ' are pending at once, their Completed events cannot be told apart by UserState.
            Me.GetArticulosPorProveedorAsync(CodAlmacen, CodProveedor, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosPorProveedorAsync(ByVal CodAlmacen As String, ByVal CodProveedor As String, ByVal userState As Object)
            ' The callback field is filled only on the first asynchronous call of this operation
            ' and reused afterwards, so later calls do not create a new delegate each time.
            If (Me.GetArticulosPorProveedorOperationCompleted Is Nothing) Then
                ' AddressOf produces the SendOrPostCallback that InvokeAsync expects. The base
                ' class calls it once per call, whether the call succeeded, failed or was
                ' cancelled.
                Me.GetArticulosPorProveedorOperationCompleted = AddressOf Me.OnGetArticulosPorProveedorOperationCompleted
            End If
            ' The name passed here must equal the name of the SOAP-attributed method on this
            ' class, because the base class finds the action and namespaces by that name. The
            ' array must follow that method's parameter order, here CodAlmacen then CodProveedor.
            ' A non-null userState must differ from every call still pending, or the base class
            ' rejects the new call; the same object later lets CancelAsync target this call.
            Me.InvokeAsync("GetArticulosPorProveedor", New Object() {CodAlmacen, CodProveedor}, Me.GetArticulosPorProveedorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class posts this through the synchronization context captured when InvokeAsync
        ''' ran, so in a UI application the handler and the event it raises run on the thread that
        ''' started the call.
        ''' </summary>
        Private Sub OnGetArticulosPorProveedorOperationCompleted(ByVal arg As Object)
            ' GetArticulosPorProveedorCompletedEvent is the hidden delegate field Visual Basic
            ' creates for the event. When nothing is subscribed it is Nothing and the outcome,
            ' including any error, is silently dropped.
            If (Not (Me.GetArticulosPorProveedorCompletedEvent) Is Nothing) Then
                ' The base class hands over an InvokeCompletedEventArgs, which carries the
                ' response array, any exception, the cancel flag and the caller's user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values are copied into this operation's own event-args type. A failed
                ' or cancelled call still raises the event, with Error set or Cancelled true, so
                ' subscribers must check those before reading the result.
                RaiseEvent GetArticulosPorProveedorCompleted(Me, New GetArticulosPorProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosPorAlmacenGrupo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosPorAlmacenGrupo(ByVal CodAlmacen As String, ByVal Grupo As String) As System.Data.DataSet
            ' Blocks the calling thread until the response is parsed. A SOAP fault from the server
            ' is thrown here as a SoapException, and a network or HTTP failure as a WebException.
            Dim results() As Object = Me.Invoke("GetArticulosPorAlmacenGrupo", New Object() {CodAlmacen, Grupo})
            ' Element zero of the response array is the operation's return value; any out
            ' parameters would follow it, and this operation declares none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticulosPorAlmacenGrupoAsync(ByVal CodAlmacen As String, ByVal Grupo As String)
            ' Same as calling the three-argument overload with Nothing for userState.
            Me.GetArticulosPorAlmacenGrupoAsync(CodAlmacen, Grupo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosPorAlmacenGrupoAsync(ByVal CodAlmacen As String, ByVal Grupo As String, ByVal userState As Object)
            ' Each operation has its own callback field, so completions of this operation are
            ' routed only to its own handler and event.
            If (Me.GetArticulosPorAlmacenGrupoOperationCompleted Is Nothing) Then
                Me.GetArticulosPorAlmacenGrupoOperationCompleted = AddressOf Me.OnGetArticulosPorAlmacenGrupoOperationCompleted
            End If
            ' This string and the one in the blocking function above both name the attributed
            ' method. Renaming that function means updating both strings, or the base class can no
            ' longer find the operation.
            Me.InvokeAsync("GetArticulosPorAlmacenGrupo", New Object() {CodAlmacen, Grupo}, Me.GetArticulosPorAlmacenGrupoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosPorAlmacenGrupoOperationCompleted(ByVal arg As Object)
            ' Skips the cast and the event-args allocation when no handler is attached; RaiseEvent
            ' alone would also do nothing in that case.
            If (Not (Me.GetArticulosPorAlmacenGrupoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) inside the new args holds the DataSet only when Error is Nothing and
                ' Cancelled is False.
                RaiseEvent GetArticulosPorAlmacenGrupoCompleted(Me, New GetArticulosPorAlmacenGrupoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloExistenciaPorAlmacen", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticuloExistenciaPorAlmacen(ByVal CodArticulo As String, ByVal CodAlmacen As String) As System.Data.DataSet
            ' Here the order is CodArticulo then CodAlmacen, the reverse of the two operations
            ' above that take CodAlmacen first. Swapping them would send each value under the
            ' other's XML element name.
            Dim results() As Object = Me.Invoke("GetArticuloExistenciaPorAlmacen", New Object() {CodArticulo, CodAlmacen})
            ' CType to DataSet is a reference conversion: a null response element becomes Nothing
            ' rather than raising an error, so callers should test for Nothing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticuloExistenciaPorAlmacenAsync(ByVal CodArticulo As String, ByVal CodAlmacen As String)
            ' With Nothing as the state, a caller that needs to match completions should keep only
            ' one such call pending at a time.
            Me.GetArticuloExistenciaPorAlmacenAsync(CodArticulo, CodAlmacen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticuloExistenciaPorAlmacenAsync(ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal userState As Object)
            If (Me.GetArticuloExistenciaPorAlmacenOperationCompleted Is Nothing) Then
                Me.GetArticuloExistenciaPorAlmacenOperationCompleted = AddressOf Me.OnGetArticuloExistenciaPorAlmacenOperationCompleted
            End If
            ' Builds the same two-element array, in the same order, as the blocking function.
            Me.InvokeAsync("GetArticuloExistenciaPorAlmacen", New Object() {CodArticulo, CodAlmacen}, Me.GetArticuloExistenciaPorAlmacenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticuloExistenciaPorAlmacenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticuloExistenciaPorAlmacenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers receive the same DataSet the blocking function would return, wrapped
                ' in the typed event args.
                RaiseEvent GetArticuloExistenciaPorAlmacenCompleted(Me, New GetArticuloExistenciaPorAlmacenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosTodosBusqueda", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosTodosBusqueda() As System.Data.DataSet
            ' New Object(-1) {} is an array with upper bound -1, that is zero elements, because
            ' this operation takes no parameters.
            Dim results() As Object = Me.Invoke("GetArticulosTodosBusqueda", New Object(-1) {})
            ' The complete response is deserialized into one in-memory DataSet before this line
            ' returns.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticulosTodosBusquedaAsync()
            ' Forwards to the one-argument overload with no user state.
            Me.GetArticulosTodosBusquedaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosTodosBusquedaAsync(ByVal userState As Object)
            If (Me.GetArticulosTodosBusquedaOperationCompleted Is Nothing) Then
                Me.GetArticulosTodosBusquedaOperationCompleted = AddressOf Me.OnGetArticulosTodosBusquedaOperationCompleted
            End If
            ' Parameterless operations still pass an empty array, which matches the blocking
            ' function's call exactly.
            Me.InvokeAsync("GetArticulosTodosBusqueda", New Object(-1) {}, Me.GetArticulosTodosBusquedaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosTodosBusquedaOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the response of this parameterless call is discarded.
            If (Not (Me.GetArticulosTodosBusquedaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticulosTodosBusquedaCompleted(Me, New GetArticulosTodosBusquedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosFinancierosComprasAllBusqueda", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosFinancierosComprasAllBusqueda() As System.Data.DataSet
            ' Another parameterless operation; the returned array still has the DataSet at index
            ' zero.
            Dim results() As Object = Me.Invoke("GetMotivosFinancierosComprasAllBusqueda", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMotivosFinancierosComprasAllBusquedaAsync()
            ' Forwards Nothing as the user state.
            Me.GetMotivosFinancierosComprasAllBusquedaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMotivosFinancierosComprasAllBusquedaAsync(ByVal userState As Object)
            If (Me.GetMotivosFinancierosComprasAllBusquedaOperationCompleted Is Nothing) Then
                Me.GetMotivosFinancierosComprasAllBusquedaOperationCompleted = AddressOf Me.OnGetMotivosFinancierosComprasAllBusquedaOperationCompleted
            End If
            ' Reuses the stored callback after the first call, as every operation in this class
            ' does.
            Me.InvokeAsync("GetMotivosFinancierosComprasAllBusqueda", New Object(-1) {}, Me.GetMotivosFinancierosComprasAllBusquedaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMotivosFinancierosComprasAllBusquedaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivosFinancierosComprasAllBusquedaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is true only if CancelAsync was called with this call's non-null user
                ' state before the call completed.
                RaiseEvent GetMotivosFinancierosComprasAllBusquedaCompleted(Me, New GetMotivosFinancierosComprasAllBusquedaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivoServicioCompraByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivoServicioCompraByCodigo(ByVal CodArticulo As String) As System.Data.DataSet
            ' The single argument still travels inside an array, because Invoke always takes its
            ' parameters as an object array.
            Dim results() As Object = Me.Invoke("GetMotivoServicioCompraByCodigo", New Object() {CodArticulo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMotivoServicioCompraByCodigoAsync(ByVal CodArticulo As String)
            ' Forwards to the two-argument overload with Nothing as the state.
            Me.GetMotivoServicioCompraByCodigoAsync(CodArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMotivoServicioCompraByCodigoAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.GetMotivoServicioCompraByCodigoOperationCompleted Is Nothing) Then
                Me.GetMotivoServicioCompraByCodigoOperationCompleted = AddressOf Me.OnGetMotivoServicioCompraByCodigoOperationCompleted
            End If
            ' Uses the same one-element array as the blocking function.
            Me.InvokeAsync("GetMotivoServicioCompraByCodigo", New Object() {CodArticulo}, Me.GetMotivoServicioCompraByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMotivoServicioCompraByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMotivoServicioCompraByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once per completed call on the captured synchronization context.
                RaiseEvent GetMotivoServicioCompraByCodigoCompleted(Me, New GetMotivoServicioCompraByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosPreciosByListaPrecio", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosPreciosByListaPrecio(ByVal CodListaPrecio As String) As System.Data.DataSet
            ' One code in, one DataSet back; a missing or unknown code is handled by the server,
            ' not checked here.
            Dim results() As Object = Me.Invoke("GetArticulosPreciosByListaPrecio", New Object() {CodListaPrecio})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticulosPreciosByListaPrecioAsync(ByVal CodListaPrecio As String)
            ' No user state is attached to this call.
            Me.GetArticulosPreciosByListaPrecioAsync(CodListaPrecio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosPreciosByListaPrecioAsync(ByVal CodListaPrecio As String, ByVal userState As Object)
            If (Me.GetArticulosPreciosByListaPrecioOperationCompleted Is Nothing) Then
                Me.GetArticulosPreciosByListaPrecioOperationCompleted = AddressOf Me.OnGetArticulosPreciosByListaPrecioOperationCompleted
            End If
            ' The string must match the attributed method name exactly, including case, for the
            ' base class lookup to succeed.
            Me.InvokeAsync("GetArticulosPreciosByListaPrecio", New Object() {CodListaPrecio}, Me.GetArticulosPreciosByListaPrecioOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosPreciosByListaPrecioOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosPreciosByListaPrecioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler passes the base class's response array along unchanged; no
                ' conversion happens before subscribers see it.
                RaiseEvent GetArticulosPreciosByListaPrecioCompleted(Me, New GetArticulosPreciosByListaPrecioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Update_Precios", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update_Precios(ByVal Datos As System.Data.DataSet) As String
            ' The DataSet is the only argument. The XML serializer writes it as a schema followed
            ' by a diffgram, so row states and original values are sent along with the current
            ' values the caller built.
            Dim results() As Object = Me.Invoke("Update_Precios", New Object() {Datos})
            ' The reply is a single string whose content is decided entirely by the server;
            ' nothing here interprets it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Update_PreciosAsync(ByVal Datos As System.Data.DataSet)
            ' Forwards the DataSet with Nothing as the user state.
            Me.Update_PreciosAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Update_PreciosAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.Update_PreciosOperationCompleted Is Nothing) Then
                Me.Update_PreciosOperationCompleted = AddressOf Me.OnUpdate_PreciosOperationCompleted
            End If
            ' The DataSet goes into the request as it is when this call starts; later changes to
            ' it by the caller are not part of this call.
            Me.InvokeAsync("Update_Precios", New Object() {Datos}, Me.Update_PreciosOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdate_PreciosOperationCompleted(ByVal arg As Object)
            If (Not (Me.Update_PreciosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Update_PreciosCompleted subscribers get the server's string reply through the
                ' typed event args.
                RaiseEvent Update_PreciosCompleted(Me, New Update_PreciosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Update_PreciosMG", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update_PreciosMG(ByVal Datos As System.Data.DataSet, ByVal LP As String, ByVal Tasa As Decimal) As String
            ' Three arguments in order: Datos, LP, Tasa. Tasa is a Decimal, so a value such as
            ' 36.5 is written to the XML exactly, with no binary floating-point rounding on the
            ' client.
            Dim results() As Object = Me.Invoke("Update_PreciosMG", New Object() {Datos, LP, Tasa})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Update_PreciosMGAsync(ByVal Datos As System.Data.DataSet, ByVal LP As String, ByVal Tasa As Decimal)
            ' Forwards all three values with no user state.
            Me.Update_PreciosMGAsync(Datos, LP, Tasa, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Update_PreciosMGAsync(ByVal Datos As System.Data.DataSet, ByVal LP As String, ByVal Tasa As Decimal, ByVal userState As Object)
            If (Me.Update_PreciosMGOperationCompleted Is Nothing) Then
                Me.Update_PreciosMGOperationCompleted = AddressOf Me.OnUpdate_PreciosMGOperationCompleted
            End If
            ' The array order must stay Datos, LP, Tasa, the same as in the blocking function.
            Me.InvokeAsync("Update_PreciosMG", New Object() {Datos, LP, Tasa}, Me.Update_PreciosMGOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdate_PreciosMGOperationCompleted(ByVal arg As Object)
            If (Not (Me.Update_PreciosMGCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error carries any SOAP fault or transport exception from this call instead of it
                ' being thrown.
                RaiseEvent Update_PreciosMGCompleted(Me, New Update_PreciosMGCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Update_PreciosSAPARTICULOSMG", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update_PreciosSAPARTICULOSMG(ByVal Datos As System.Data.DataSet) As String
            ' Same single-DataSet shape as Update_Precios but under a different operation name, so
            ' the server handles it separately.
            Dim results() As Object = Me.Invoke("Update_PreciosSAPARTICULOSMG", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Update_PreciosSAPARTICULOSMGAsync(ByVal Datos As System.Data.DataSet)
            ' Forwards with Nothing as the state.
            Me.Update_PreciosSAPARTICULOSMGAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Update_PreciosSAPARTICULOSMGAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.Update_PreciosSAPARTICULOSMGOperationCompleted Is Nothing) Then
                Me.Update_PreciosSAPARTICULOSMGOperationCompleted = AddressOf Me.OnUpdate_PreciosSAPARTICULOSMGOperationCompleted
            End If
            ' The name string is the only thing that routes this request to the right server
            ' operation.
            Me.InvokeAsync("Update_PreciosSAPARTICULOSMG", New Object() {Datos}, Me.Update_PreciosSAPARTICULOSMGOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdate_PreciosSAPARTICULOSMGOperationCompleted(ByVal arg As Object)
            If (Not (Me.Update_PreciosSAPARTICULOSMGCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Update_PreciosSAPARTICULOSMGCompleted(Me, New Update_PreciosSAPARTICULOSMGCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Update_PreciosSAPARTICULOS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Update_PreciosSAPARTICULOS(ByVal Datos As System.Data.DataSet) As String
            ' Sends one DataSet and returns the server's reply string.
            Dim results() As Object = Me.Invoke("Update_PreciosSAPARTICULOS", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Update_PreciosSAPARTICULOSAsync(ByVal Datos As System.Data.DataSet)
            ' Forwards with no user state.
            Me.Update_PreciosSAPARTICULOSAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Update_PreciosSAPARTICULOSAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.Update_PreciosSAPARTICULOSOperationCompleted Is Nothing) Then
                Me.Update_PreciosSAPARTICULOSOperationCompleted = AddressOf Me.OnUpdate_PreciosSAPARTICULOSOperationCompleted
            End If
            ' A one-element array holding the DataSet, matching the blocking function.
            Me.InvokeAsync("Update_PreciosSAPARTICULOS", New Object() {Datos}, Me.Update_PreciosSAPARTICULOSOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdate_PreciosSAPARTICULOSOperationCompleted(ByVal arg As Object)
            If (Not (Me.Update_PreciosSAPARTICULOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Update_PreciosSAPARTICULOSCompleted(Me, New Update_PreciosSAPARTICULOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCambiosDePreciosPorConfirmar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCambiosDePreciosPorConfirmar() As System.Data.DataSet
            ' Parameterless query; the result comes back as a DataSet in element zero.
            Dim results() As Object = Me.Invoke("GetCambiosDePreciosPorConfirmar", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCambiosDePreciosPorConfirmarAsync()
            ' Forwards with Nothing as the state.
            Me.GetCambiosDePreciosPorConfirmarAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCambiosDePreciosPorConfirmarAsync(ByVal userState As Object)
            If (Me.GetCambiosDePreciosPorConfirmarOperationCompleted Is Nothing) Then
                Me.GetCambiosDePreciosPorConfirmarOperationCompleted = AddressOf Me.OnGetCambiosDePreciosPorConfirmarOperationCompleted
            End If
            ' The empty array matches the parameterless blocking function.
            Me.InvokeAsync("GetCambiosDePreciosPorConfirmar", New Object(-1) {}, Me.GetCambiosDePreciosPorConfirmarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCambiosDePreciosPorConfirmarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCambiosDePreciosPorConfirmarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the DataSet from the typed args only after checking Error and
                ' Cancelled.
                RaiseEvent GetCambiosDePreciosPorConfirmarCompleted(Me, New GetCambiosDePreciosPorConfirmarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNotificacionCambiosDePreciosPorConfirmar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotificacionCambiosDePreciosPorConfirmar() As Integer
            ' Parameterless query whose reply is an Integer rather than a DataSet.
            Dim results() As Object = Me.Invoke("GetNotificacionCambiosDePreciosPorConfirmar", New Object(-1) {})
            ' The deserializer already produces a boxed Integer because the method's return type
            ' is Integer, so CType only unboxes it here.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNotificacionCambiosDePreciosPorConfirmarAsync()
            ' Forwards with no user state.
            Me.GetNotificacionCambiosDePreciosPorConfirmarAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNotificacionCambiosDePreciosPorConfirmarAsync(ByVal userState As Object)
            If (Me.GetNotificacionCambiosDePreciosPorConfirmarOperationCompleted Is Nothing) Then
                Me.GetNotificacionCambiosDePreciosPorConfirmarOperationCompleted = AddressOf Me.OnGetNotificacionCambiosDePreciosPorConfirmarOperationCompleted
            End If
            ' The empty array matches the parameterless blocking function.
            Me.InvokeAsync("GetNotificacionCambiosDePreciosPorConfirmar", New Object(-1) {}, Me.GetNotificacionCambiosDePreciosPorConfirmarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotificacionCambiosDePreciosPorConfirmarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotificacionCambiosDePreciosPorConfirmarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The integer result stays boxed inside Results until a subscriber reads it
                ' through the typed args.
                RaiseEvent GetNotificacionCambiosDePreciosPorConfirmarCompleted(Me, New GetNotificacionCambiosDePreciosPorConfirmarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateConfirmacionCambiosDePreciosTrans", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateConfirmacionCambiosDePreciosTrans(ByVal Datos As System.Data.DataSet, ByVal IdUsuario As String) As String
            ' DataSet first, then IdUsuario; the array must keep that order to match the method's
            ' parameters.
            Dim results() As Object = Me.Invoke("UpdateConfirmacionCambiosDePreciosTrans", New Object() {Datos, IdUsuario})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateConfirmacionCambiosDePreciosTransAsync(ByVal Datos As System.Data.DataSet, ByVal IdUsuario As String)
            ' Forwards both arguments with Nothing as the user state.
            Me.UpdateConfirmacionCambiosDePreciosTransAsync(Datos, IdUsuario, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateConfirmacionCambiosDePreciosTransAsync(ByVal Datos As System.Data.DataSet, ByVal IdUsuario As String, ByVal userState As Object)
            If (Me.UpdateConfirmacionCambiosDePreciosTransOperationCompleted Is Nothing) Then
                Me.UpdateConfirmacionCambiosDePreciosTransOperationCompleted = AddressOf Me.OnUpdateConfirmacionCambiosDePreciosTransOperationCompleted
            End If
            ' Uses the same two-element array and name string as the blocking function.
            Me.InvokeAsync("UpdateConfirmacionCambiosDePreciosTrans", New Object() {Datos, IdUsuario}, Me.UpdateConfirmacionCambiosDePreciosTransOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateConfirmacionCambiosDePreciosTransOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateConfirmacionCambiosDePreciosTransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The server's reply string for this call reaches subscribers only through this
                ' event.
                RaiseEvent UpdateConfirmacionCambiosDePreciosTransCompleted(Me, New UpdateConfirmacionCambiosDePreciosTransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateExistencia", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateExistencia(ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal Existencia As Decimal, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date) As String
            ' Five values in declaration order. The XML serializer writes the two Date values as
            ' xs:dateTime according to their Kind: Utc gets a Z suffix, Local gets the local
            ' offset, and Unspecified gets no zone at all, which the server must then interpret.
            Dim results() As Object = Me.Invoke("CreateUpdateExistencia", New Object() {CodArticulo, CodigoAlmacen, Existencia, FechaCreacion, FechaModificacion})
            ' The reply string is returned as it is; this method does not inspect it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateExistenciaAsync(ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal Existencia As Decimal, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date)
            ' Forwards all five values with Nothing as the user state.
            Me.CreateUpdateExistenciaAsync(CodArticulo, CodigoAlmacen, Existencia, FechaCreacion, FechaModificacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateExistenciaAsync(ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal Existencia As Decimal, ByVal FechaCreacion As Date, ByVal FechaModificacion As Date, ByVal userState As Object)
            ' The callback field for this operation is created on first use, like all the others.
            If (Me.CreateUpdateExistenciaOperationCompleted Is Nothing) Then
                Me.CreateUpdateExistenciaOperationCompleted = AddressOf Me.OnCreateUpdateExistenciaOperationCompleted
            End If
            ' The five-element array must match the blocking function's order exactly:
            ' CodArticulo, CodigoAlmacen, Existencia, FechaCreacion, FechaModificacion.
            Me.InvokeAsync("CreateUpdateExistencia", New Object() {CodArticulo, CodigoAlmacen, Existencia, FechaCreacion, FechaModificacion}, Me.CreateUpdateExistenciaOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
