' Exposes fourteen remote SOAP operations through SAPWS, each callable as a blocking function or
' as a fire-and-forget call that later raises a Completed event. A blocking call packs its
' arguments into an object array, passes them to the base class Invoke under the operation's name,
' and casts element 0 of the reply to the declared return type. An asynchronous call goes through
' InvokeAsync with a callback delegate that each operation creates once and keeps in an instance
' field. That callback unwraps the base class's InvokeCompletedEventArgs and raises the
' operation's own event, passing the caller's userState back unchanged.
Option Strict Off
Option Explicit On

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
        ''' The action string is sent as the SOAPAction header. The request and response namespaces
        ''' must match the service's namespace, or the reply elements will not bind to this method.
        ''' Literal use with Wrapped style writes the arguments as child elements of one element
        ''' that takes the method's name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetMotivosAjustesCostos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMotivosAjustesCostos() As String
            ' Invoke looks up this method's SOAP metadata by the name passed here, so the string
            ' must stay equal to the function's own name. New Object(-1) {} is a zero-length
            ' array, which suits an operation with no parameters. The call blocks until the reply
            ' arrives, and a server fault surfaces as a SoapException.
            Dim results() As Object = Me.Invoke("GetMotivosAjustesCostos", New Object(-1) {})
            ' Element 0 of the returned array holds the operation's return value. If it is
            ' Nothing, CType passes Nothing through. A value of any other type raises
            ' InvalidCastException.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState. The userState is the only value that comes back with
        ''' the result to identify which call finished, so this form fits callers that never have
        ''' two calls of this operation pending at once.
        ''' </summary>
        Public Overloads Sub GetMotivosAjustesCostosAsync()
            Me.GetMotivosAjustesCostosAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetMotivosAjustesCostosAsync(ByVal userState As Object)
            ' The delegate is built on the first asynchronous call only and then reused by every
            ' later call on this instance, so repeated calls do not create a new delegate each
            ' time.
            If (Me.GetMotivosAjustesCostosOperationCompleted Is Nothing) Then
                Me.GetMotivosAjustesCostosOperationCompleted = AddressOf Me.OnGetMotivosAjustesCostosOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply, an error or a cancellation arrives, it
            ' calls the delegate with an InvokeCompletedEventArgs holding the results, error,
            ' cancelled flag and this userState. The same userState is the key that the base
            ' class's CancelAsync takes to cancel this pending call.
            Me.InvokeAsync("GetMotivosAjustesCostos", New Object(-1) {}, Me.GetMotivosAjustesCostosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The parameter is typed Object because the callback must fit InvokeAsync's
        ''' SendOrPostCallback signature. InvokeAsync posts it through the synchronization context
        ''' that was current when the call started, so a call begun on a UI thread completes on that
        ''' thread.
        ''' </summary>
        Private Sub OnGetMotivosAjustesCostosOperationCompleted(ByVal arg As Object)
            ' GetMotivosAjustesCostosCompletedEvent is the delegate field that VB keeps behind the
            ' GetMotivosAjustesCostosCompleted event. When no handler is attached it is Nothing,
            ' so the cast and the event-args allocation are skipped, and neither the result nor
            ' any error is seen by anyone.
            If (Not (Me.GetMotivosAjustesCostosCompletedEvent) Is Nothing) Then
                ' This is a direct cast of what InvokeAsync supplies. Any other argument type
                ' would raise InvalidCastException here, on the thread that runs the callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged, in the order
                ' the event-args constructor takes them, and the sender is this client instance.
                RaiseEvent GetMotivosAjustesCostosCompleted(Me, New GetMotivosAjustesCostosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The binding settings are the same as for the other operations. Only the action and the
        ''' wrapper element name differ, and the wrapper name comes from the method name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarMotivosAjustesSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarMotivosAjustesSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' The DataSet is the only argument, and the serializer writes it out through the
            ' DataSet's own XML representation, schema included.
            Dim results() As Object = Me.Invoke("SincronizarMotivosAjustesSAPB1All", New Object() {Datos})
            ' The service's reply string is returned as is; this client does not interpret it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarMotivosAjustesSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarMotivosAjustesSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub SincronizarMotivosAjustesSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' This operation has its own delegate field, separate from the other operations, so
            ' completions of different operations are routed to different events.
            If (Me.SincronizarMotivosAjustesSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarMotivosAjustesSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarMotivosAjustesSAPB1AllOperationCompleted
            End If
            ' The argument array holds the same single DataSet as the synchronous form, so both
            ' paths send the same wrapper element.
            Me.InvokeAsync("SincronizarMotivosAjustesSAPB1All", New Object() {Datos}, Me.SincronizarMotivosAjustesSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarMotivosAjustesSAPB1AllOperationCompleted(ByVal arg As Object)
            ' This runs only when SincronizarMotivosAjustesSAPB1AllCompleted has at least one
            ' handler.
            If (Not (Me.SincronizarMotivosAjustesSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event-args type is specific to this operation, and it receives the same four
                ' values as every other completion handler here.
                RaiseEvent SincronizarMotivosAjustesSAPB1AllCompleted(Me, New SincronizarMotivosAjustesSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGrupoArticulosAjustes", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoArticulosAjustes() As String
            ' This is another parameterless operation, so the empty argument array is sent and a
            ' single string is read back.
            Dim results() As Object = Me.Invoke("GetGrupoArticulosAjustes", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetGrupoArticulosAjustesAsync()
            Me.GetGrupoArticulosAjustesAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoArticulosAjustesAsync(ByVal userState As Object)
            ' The lazy setup follows the same rule as the other operations: the delegate is
            ' created once per instance and reused.
            If (Me.GetGrupoArticulosAjustesOperationCompleted Is Nothing) Then
                Me.GetGrupoArticulosAjustesOperationCompleted = AddressOf Me.OnGetGrupoArticulosAjustesOperationCompleted
            End If
            Me.InvokeAsync("GetGrupoArticulosAjustes", New Object(-1) {}, Me.GetGrupoArticulosAjustesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoArticulosAjustesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGrupoArticulosAjustesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler gets the whole Results array and the error without any check, so
                ' deciding whether the call failed is left to the event-args type and its
                ' consumers.
                RaiseEvent GetGrupoArticulosAjustesCompleted(Me, New GetGrupoArticulosAjustesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarGrupoArticulosAjustesSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarGrupoArticulosAjustesSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' Datos is sent as the only element of the wrapper. Its tables and schema travel with
            ' it, so the service sees whatever the caller has loaded into the DataSet.
            Dim results() As Object = Me.Invoke("SincronizarGrupoArticulosAjustesSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarGrupoArticulosAjustesSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarGrupoArticulosAjustesSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub SincronizarGrupoArticulosAjustesSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarGrupoArticulosAjustesSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarGrupoArticulosAjustesSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarGrupoArticulosAjustesSAPB1AllOperationCompleted
            End If
            ' The operation name string must match the one used in the synchronous form, because
            ' InvokeAsync resolves the metadata by that name just as Invoke does.
            Me.InvokeAsync("SincronizarGrupoArticulosAjustesSAPB1All", New Object() {Datos}, Me.SincronizarGrupoArticulosAjustesSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarGrupoArticulosAjustesSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarGrupoArticulosAjustesSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raised event belongs to this operation alone; handlers for other Sincronizar
                ' operations are not called.
                RaiseEvent SincronizarGrupoArticulosAjustesSAPB1AllCompleted(Me, New SincronizarGrupoArticulosAjustesSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosSAPAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosSAPAll(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer) As String
            ' The arguments go in parameter order, CodListaPrecio first and IntervaloFecha second,
            ' and the Integer is boxed into the object array. The serializer expects each position
            ' to hold its parameter's declared type.
            Dim results() As Object = Me.Invoke("GetArticulosSAPAll", New Object() {CodListaPrecio, IntervaloFecha})
            ' The reply is a single string, as with the other Get operations that have no DataSet
            ' return.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetArticulosSAPAllAsync(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer)
            ' Forwards both arguments unchanged with a Nothing userState.
            Me.GetArticulosSAPAllAsync(CodListaPrecio, IntervaloFecha, Nothing)
        End Sub
        
        Public Overloads Sub GetArticulosSAPAllAsync(ByVal CodListaPrecio As String, ByVal IntervaloFecha As Integer, ByVal userState As Object)
            If (Me.GetArticulosSAPAllOperationCompleted Is Nothing) Then
                Me.GetArticulosSAPAllOperationCompleted = AddressOf Me.OnGetArticulosSAPAllOperationCompleted
            End If
            ' The array must list the two values in the same order as in the synchronous call.
            ' Each position maps to one parameter of the method's declared signature, not to a
            ' name.
            Me.InvokeAsync("GetArticulosSAPAll", New Object() {CodListaPrecio, IntervaloFecha}, Me.GetArticulosSAPAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosSAPAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosSAPAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This is the completion event for GetArticulosSAPAll, carrying the original
                ' userState.
                RaiseEvent GetArticulosSAPAllCompleted(Me, New GetArticulosSAPAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarArticulosSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarArticulosSAPB1All(ByVal Datos As System.Data.DataSet) As String
            ' This is the same single-DataSet request shape as the other Sincronizar operations,
            ' but under its own action and wrapper name.
            Dim results() As Object = Me.Invoke("SincronizarArticulosSAPB1All", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarArticulosSAPB1AllAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarArticulosSAPB1AllAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub SincronizarArticulosSAPB1AllAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarArticulosSAPB1AllOperationCompleted Is Nothing) Then
                Me.SincronizarArticulosSAPB1AllOperationCompleted = AddressOf Me.OnSincronizarArticulosSAPB1AllOperationCompleted
            End If
            ' Each pending call keeps its own userState, and that value is what arrives back in
            ' the event args for this operation.
            Me.InvokeAsync("SincronizarArticulosSAPB1All", New Object() {Datos}, Me.SincronizarArticulosSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarArticulosSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarArticulosSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarArticulosSAPB1AllCompleted(Me, New SincronizarArticulosSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosIntegrador(ByVal Sucursal As String) As System.Data.DataSet
            ' Sucursal is the only argument.
            Dim results() As Object = Me.Invoke("GetArticulosIntegrador", New Object() {Sucursal})
            ' Unlike most operations here, this reply is a DataSet, which the serializer rebuilds
            ' from the response XML. The cast fails only if element 0 holds some other type.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetArticulosIntegradorAsync(ByVal Sucursal As String)
            Me.GetArticulosIntegradorAsync(Sucursal, Nothing)
        End Sub
        
        Public Overloads Sub GetArticulosIntegradorAsync(ByVal Sucursal As String, ByVal userState As Object)
            If (Me.GetArticulosIntegradorOperationCompleted Is Nothing) Then
                Me.GetArticulosIntegradorOperationCompleted = AddressOf Me.OnGetArticulosIntegradorOperationCompleted
            End If
            ' The async path sends the same single string and later delivers the DataSet through
            ' GetArticulosIntegradorCompleted instead of returning it.
            Me.InvokeAsync("GetArticulosIntegrador", New Object() {Sucursal}, Me.GetArticulosIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The rebuilt DataSet is inside invokeArgs.Results and is passed to the event args
                ' without being cast here.
                RaiseEvent GetArticulosIntegradorCompleted(Me, New GetArticulosIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosSAPSucursalIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosSAPSucursalIntegrador(ByVal CodListaPrecioPrincipal As String, ByVal CodigoSucursal As String, ByVal Almacen As System.Data.DataSet, ByVal Articulo As String, ByVal ListasPreciosPOS As String) As String()
            ' There are five arguments, with a DataSet in the third position, in the order
            ' CodListaPrecioPrincipal, CodigoSucursal, Almacen, Articulo, ListasPreciosPOS. Four
            ' of them are strings, so swapping two string positions would not be caught locally
            ' and would just send the values under the wrong elements.
            Dim results() As Object = Me.Invoke("GetArticulosSAPSucursalIntegrador", New Object() {CodListaPrecioPrincipal, CodigoSucursal, Almacen, Articulo, ListasPreciosPOS})
            ' The return type is a string array. Element 0 of results is the whole array, not its
            ' first string.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GetArticulosSAPSucursalIntegradorAsync(ByVal CodListaPrecioPrincipal As String, ByVal CodigoSucursal As String, ByVal Almacen As System.Data.DataSet, ByVal Articulo As String, ByVal ListasPreciosPOS As String)
            ' Forwards all five arguments in the same order with a Nothing userState.
            Me.GetArticulosSAPSucursalIntegradorAsync(CodListaPrecioPrincipal, CodigoSucursal, Almacen, Articulo, ListasPreciosPOS, Nothing)
        End Sub
        
        Public Overloads Sub GetArticulosSAPSucursalIntegradorAsync(ByVal CodListaPrecioPrincipal As String, ByVal CodigoSucursal As String, ByVal Almacen As System.Data.DataSet, ByVal Articulo As String, ByVal ListasPreciosPOS As String, ByVal userState As Object)
            If (Me.GetArticulosSAPSucursalIntegradorOperationCompleted Is Nothing) Then
                Me.GetArticulosSAPSucursalIntegradorOperationCompleted = AddressOf Me.OnGetArticulosSAPSucursalIntegradorOperationCompleted
            End If
            ' The argument order here must match the synchronous call exactly, Almacen included.
            Me.InvokeAsync("GetArticulosSAPSucursalIntegrador", New Object() {CodListaPrecioPrincipal, CodigoSucursal, Almacen, Articulo, ListasPreciosPOS}, Me.GetArticulosSAPSucursalIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosSAPSucursalIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosSAPSucursalIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string array reaches handlers inside Results and is not unpacked by this
                ' callback.
                RaiseEvent GetArticulosSAPSucursalIntegradorCompleted(Me, New GetArticulosSAPSucursalIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarArticulosSAPB1AllIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarArticulosSAPB1AllIntegrador(ByVal Datos As System.Data.DataSet) As String
            ' This is a single DataSet request, like the other Sincronizar operations.
            Dim results() As Object = Me.Invoke("SincronizarArticulosSAPB1AllIntegrador", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarArticulosSAPB1AllIntegradorAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarArticulosSAPB1AllIntegradorAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub SincronizarArticulosSAPB1AllIntegradorAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarArticulosSAPB1AllIntegradorOperationCompleted Is Nothing) Then
                Me.SincronizarArticulosSAPB1AllIntegradorOperationCompleted = AddressOf Me.OnSincronizarArticulosSAPB1AllIntegradorOperationCompleted
            End If
            ' It shares the Datos-only shape of SincronizarArticulosSAPB1AllAsync but is a
            ' distinct operation with its own callback field.
            Me.InvokeAsync("SincronizarArticulosSAPB1AllIntegrador", New Object() {Datos}, Me.SincronizarArticulosSAPB1AllIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarArticulosSAPB1AllIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarArticulosSAPB1AllIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarArticulosSAPB1AllIntegradorCompleted(Me, New SincronizarArticulosSAPB1AllIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosSAPIntegradorConsolidado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosSAPIntegradorConsolidado(ByVal CodListaPrecioPrincipal As String, ByVal Articulo As String, ByVal ListasPreciosPOS As String) As String()
            ' There are three string arguments, in the order CodListaPrecioPrincipal, Articulo,
            ' ListasPreciosPOS. This is GetArticulosSAPSucursalIntegrador without CodigoSucursal
            ' and Almacen, and because all three are strings the serializer cannot detect a
            ' swapped order.
            Dim results() As Object = Me.Invoke("GetArticulosSAPIntegradorConsolidado", New Object() {CodListaPrecioPrincipal, Articulo, ListasPreciosPOS})
            ' Like GetArticulosSAPSucursalIntegrador, this returns the entire string array held in
            ' element 0.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GetArticulosSAPIntegradorConsolidadoAsync(ByVal CodListaPrecioPrincipal As String, ByVal Articulo As String, ByVal ListasPreciosPOS As String)
            Me.GetArticulosSAPIntegradorConsolidadoAsync(CodListaPrecioPrincipal, Articulo, ListasPreciosPOS, Nothing)
        End Sub
        
        Public Overloads Sub GetArticulosSAPIntegradorConsolidadoAsync(ByVal CodListaPrecioPrincipal As String, ByVal Articulo As String, ByVal ListasPreciosPOS As String, ByVal userState As Object)
            If (Me.GetArticulosSAPIntegradorConsolidadoOperationCompleted Is Nothing) Then
                Me.GetArticulosSAPIntegradorConsolidadoOperationCompleted = AddressOf Me.OnGetArticulosSAPIntegradorConsolidadoOperationCompleted
            End If
            ' The three values go in the same order as in the synchronous form.
            Me.InvokeAsync("GetArticulosSAPIntegradorConsolidado", New Object() {CodListaPrecioPrincipal, Articulo, ListasPreciosPOS}, Me.GetArticulosSAPIntegradorConsolidadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosSAPIntegradorConsolidadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosSAPIntegradorConsolidadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the array inside Results.
                RaiseEvent GetArticulosSAPIntegradorConsolidadoCompleted(Me, New GetArticulosSAPIntegradorConsolidadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarArticulosSAPB1Integrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarArticulosSAPB1Integrador(ByVal Datos As System.Data.DataSet) As String
            ' The name differs from SincronizarArticulosSAPB1AllIntegrador only by the missing
            ' All. Each string selects a different operation and action, so the two must not be
            ' interchanged.
            Dim results() As Object = Me.Invoke("SincronizarArticulosSAPB1Integrador", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarArticulosSAPB1IntegradorAsync(ByVal Datos As System.Data.DataSet)
            Me.SincronizarArticulosSAPB1IntegradorAsync(Datos, Nothing)
        End Sub
        
        Public Overloads Sub SincronizarArticulosSAPB1IntegradorAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.SincronizarArticulosSAPB1IntegradorOperationCompleted Is Nothing) Then
                Me.SincronizarArticulosSAPB1IntegradorOperationCompleted = AddressOf Me.OnSincronizarArticulosSAPB1IntegradorOperationCompleted
            End If
            ' This keeps the same operation name as the synchronous call so both resolve to the
            ' same metadata.
            Me.InvokeAsync("SincronizarArticulosSAPB1Integrador", New Object() {Datos}, Me.SincronizarArticulosSAPB1IntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnSincronizarArticulosSAPB1IntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarArticulosSAPB1IntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result goes to SincronizarArticulosSAPB1IntegradorCompleted, not to the
                ' similarly named event of the All variant.
                RaiseEvent SincronizarArticulosSAPB1IntegradorCompleted(Me, New SincronizarArticulosSAPB1IntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ActualizaEstatusArticulosIntegrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaEstatusArticulosIntegrador(ByVal Articulo As String, ByVal Sucursal As String) As String
            ' Articulo is sent first and Sucursal second. Both are strings, so reversing them
            ' would still serialize and would send each value under the other's element.
            Dim results() As Object = Me.Invoke("ActualizaEstatusArticulosIntegrador", New Object() {Articulo, Sucursal})
            ' The service's string reply is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ActualizaEstatusArticulosIntegradorAsync(ByVal Articulo As String, ByVal Sucursal As String)
            Me.ActualizaEstatusArticulosIntegradorAsync(Articulo, Sucursal, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaEstatusArticulosIntegradorAsync(ByVal Articulo As String, ByVal Sucursal As String, ByVal userState As Object)
            If (Me.ActualizaEstatusArticulosIntegradorOperationCompleted Is Nothing) Then
                Me.ActualizaEstatusArticulosIntegradorOperationCompleted = AddressOf Me.OnActualizaEstatusArticulosIntegradorOperationCompleted
            End If
            ' The same two strings go in the same order as in the synchronous call.
            Me.InvokeAsync("ActualizaEstatusArticulosIntegrador", New Object() {Articulo, Sucursal}, Me.ActualizaEstatusArticulosIntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaEstatusArticulosIntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaEstatusArticulosIntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised with this instance as sender, so one handler shared across
                ' several clients can tell them apart.
                RaiseEvent ActualizaEstatusArticulosIntegradorCompleted(Me, New ActualizaEstatusArticulosIntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateBloquearArticuloEliminadoSAPB1Integrador", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateBloquearArticuloEliminadoSAPB1Integrador(ByVal CodArticulo As String) As String
            ' CodArticulo is the only argument.
            Dim results() As Object = Me.Invoke("UpdateBloquearArticuloEliminadoSAPB1Integrador", New Object() {CodArticulo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateBloquearArticuloEliminadoSAPB1IntegradorAsync(ByVal CodArticulo As String)
            Me.UpdateBloquearArticuloEliminadoSAPB1IntegradorAsync(CodArticulo, Nothing)
        End Sub
        
        Public Overloads Sub UpdateBloquearArticuloEliminadoSAPB1IntegradorAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.UpdateBloquearArticuloEliminadoSAPB1IntegradorOperationCompleted Is Nothing) Then
                Me.UpdateBloquearArticuloEliminadoSAPB1IntegradorOperationCompleted = AddressOf Me.OnUpdateBloquearArticuloEliminadoSAPB1IntegradorOperationCompleted
            End If
            ' The single argument goes in a one-element array, matching the synchronous form.
            Me.InvokeAsync("UpdateBloquearArticuloEliminadoSAPB1Integrador", New Object() {CodArticulo}, Me.UpdateBloquearArticuloEliminadoSAPB1IntegradorOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateBloquearArticuloEliminadoSAPB1IntegradorOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateBloquearArticuloEliminadoSAPB1IntegradorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This delivers the outcome of UpdateBloquearArticuloEliminadoSAPB1Integrador to
                ' its own event.
                RaiseEvent UpdateBloquearArticuloEliminadoSAPB1IntegradorCompleted(Me, New UpdateBloquearArticuloEliminadoSAPB1IntegradorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetExistenciaSAPAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetExistenciaSAPAll(ByVal CodAlmacen As String) As String
            ' CodAlmacen is the only argument, and the reply is read back as one string.
            Dim results() As Object = Me.Invoke("GetExistenciaSAPAll", New Object() {CodAlmacen})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetExistenciaSAPAllAsync(ByVal CodAlmacen As String)
            Me.GetExistenciaSAPAllAsync(CodAlmacen, Nothing)
        End Sub
        
        Public Overloads Sub GetExistenciaSAPAllAsync(ByVal CodAlmacen As String, ByVal userState As Object)
            ' This is the last of the per-operation delegate fields, set up on first use like the
            ' others.
            If (Me.GetExistenciaSAPAllOperationCompleted Is Nothing) Then
                Me.GetExistenciaSAPAllOperationCompleted = AddressOf Me.OnGetExistenciaSAPAllOperationCompleted
            End If
            ' As with every async method here, this returns before the service answers, and the
            ' result arrives only through GetExistenciaSAPAllCompleted.
            Me.InvokeAsync("GetExistenciaSAPAll", New Object() {CodAlmacen}, Me.GetExistenciaSAPAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetExistenciaSAPAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetExistenciaSAPAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If no handler is attached when the reply arrives, the check above skips this
                ' line and the result is not kept anywhere.
                RaiseEvent GetExistenciaSAPAllCompleted(Me, New GetExistenciaSAPAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
