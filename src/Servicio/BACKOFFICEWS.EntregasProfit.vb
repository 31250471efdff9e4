' Wraps a set of remote SOAP operations as ordinary .NET calls, building on
' SoapHttpClientProtocol. Each operation follows one pattern: a blocking function packs its
' arguments into an Object array in declared order, calls Invoke with the operation name, and
' casts element 0 of the reply to DataSet or String. Its Async overloads forward a Nothing
' userState to a fuller overload. That overload lazily stores a completion delegate in a field and
' hands it to InvokeAsync. When the call ends, the matching private On...OperationCompleted
' handler turns the framework's InvokeCompletedEventArgs into an operation-specific event args
' object and raises the matching Completed event.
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
        Public Overloads Sub UpdateCantidadesContadasEntregaAsync(ByVal NrodocumentoSap As String, ByVal CodArticulo As String, ByVal NumLineas As Integer, ByVal CantidadContada As Decimal, ByVal Diferencia As Decimal, ByVal TipoDocumento As String, ByVal userState As Object)
            ' The delegate is built only on the first async call of this operation and then kept
            ' in the field. Every later call reuses that same callback instead of creating a new
            ' one through AddressOf. InvokeAsync needs it to route the finished call back to
            ' OnUpdateCantidadesContadasEntregaOperationCompleted.
            If (Me.UpdateCantidadesContadasEntregaOperationCompleted Is Nothing) Then
                Me.UpdateCantidadesContadasEntregaOperationCompleted = AddressOf Me.OnUpdateCantidadesContadasEntregaOperationCompleted
            End If
            ' The six values must stay in the service's parameter order, NrodocumentoSap at index
            ' 0 through TipoDocumento at index 5, because elements map to message parts by
            ' position. NumLineas, CantidadContada and Diferencia are boxed into the Object array.
            ' InvokeAsync returns at once, and userState comes back unchanged in the completed
            ' event so a caller can tell overlapping calls apart.
            Me.InvokeAsync("UpdateCantidadesContadasEntrega", New Object() {NrodocumentoSap, CodArticulo, NumLineas, CantidadContada, Diferencia, TipoDocumento}, Me.UpdateCantidadesContadasEntregaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes, whether the call succeeded, failed or was cancelled. The
        ''' parameter is typed Object only because the callback delegate takes Object; the framework
        ''' passes an InvokeCompletedEventArgs, which the cast below relies on.
        ''' </summary>
        Private Sub OnUpdateCantidadesContadasEntregaOperationCompleted(ByVal arg As Object)
            ' UpdateCantidadesContadasEntregaCompletedEvent is the hidden field Visual Basic
            ' creates behind the event. Testing it for Nothing skips allocating event args when no
            ' handler is attached; without handlers RaiseEvent would do nothing anyway.
            If (Not (Me.UpdateCantidadesContadasEntregaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged. A fault
                ' during the async call reaches handlers through Error rather than as a thrown
                ' exception, so handlers have to inspect Error themselves.
                RaiseEvent UpdateCantidadesContadasEntregaCompleted(Me, New UpdateCantidadesContadasEntregaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntregaSapSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntregaSapSelectAll() As System.Data.DataSet
            ' New Object(-1) {} is an empty array, because -1 is the upper bound and yields zero
            ' elements; the operation takes no arguments. Invoke blocks until the reply arrives
            ' and throws on a SOAP fault or transport error. It returns the reply values with the
            ' return value at index 0.
            Dim results() As Object = Me.Invoke("GetEntregaSapSelectAll", New Object(-1) {})
            ' CType raises InvalidCastException if element 0 holds something other than a DataSet.
            ' A Nothing reply passes through as Nothing, so callers should test it before reading
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEntregaSapSelectAllAsync()
            ' Passing Nothing as userState means the completed event carries no caller token, so
            ' two overlapping calls made through this overload cannot be told apart by their
            ' state.
            Me.GetEntregaSapSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEntregaSapSelectAllAsync(ByVal userState As Object)
            ' This follows the same lazy set-up as the other async operations: once the field
            ' holds the callback, repeated calls skip AddressOf.
            If (Me.GetEntregaSapSelectAllOperationCompleted Is Nothing) Then
                Me.GetEntregaSapSelectAllOperationCompleted = AddressOf Me.OnGetEntregaSapSelectAllOperationCompleted
            End If
            ' The zero-element array matches the parameterless blocking GetEntregaSapSelectAll, so
            ' both paths send the same request body.
            Me.InvokeAsync("GetEntregaSapSelectAll", New Object(-1) {}, Me.GetEntregaSapSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntregaSapSelectAllOperationCompleted(ByVal arg As Object)
            ' When no handler is subscribed, the completed reply is dropped here, and the DataSet
            ' it carried is never surfaced to anyone.
            If (Not (Me.GetEntregaSapSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object wraps the raw Results array, which holds the DataSet at
                ' index 0 when the call succeeded.
                RaiseEvent GetEntregaSapSelectAllCompleted(Me, New GetEntregaSapSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEntregaSapAuditoria", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEntregaSapAuditoria() As System.Data.DataSet
            ' This call has the same shape as GetEntregaSapSelectAll: it has no parameters, and
            ' the first element of the reply is cast to DataSet.
            Dim results() As Object = Me.Invoke("GetEntregaSapAuditoria", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetEntregaSapAuditoriaAsync()
            ' This overload delegates to the userState version with Nothing, so both overloads
            ' share one callback field and one completion handler.
            Me.GetEntregaSapAuditoriaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetEntregaSapAuditoriaAsync(ByVal userState As Object)
            ' The field is tested for Nothing first so the delegate is created only once per proxy
            ' instance.
            If (Me.GetEntregaSapAuditoriaOperationCompleted Is Nothing) Then
                Me.GetEntregaSapAuditoriaOperationCompleted = AddressOf Me.OnGetEntregaSapAuditoriaOperationCompleted
            End If
            ' The operation name string must match the SOAP method name exactly. It is the key
            ' Invoke and InvokeAsync use to find the request metadata.
            Me.InvokeAsync("GetEntregaSapAuditoria", New Object(-1) {}, Me.GetEntregaSapAuditoriaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEntregaSapAuditoriaOperationCompleted(ByVal arg As Object)
            ' Skips the cast and allocation when nobody listens to
            ' GetEntregaSapAuditoriaCompleted.
            If (Not (Me.GetEntregaSapAuditoriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is carried through so handlers can tell a cancelled request from one
                ' that returned data.
                RaiseEvent GetEntregaSapAuditoriaCompleted(Me, New GetEntregaSapAuditoriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Get_EntregasSAPLineAuditoria", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_EntregasSAPLineAuditoria(ByVal Documento As String) As System.Data.DataSet
            ' Documento is the only message part. A Nothing Documento is still placed in the
            ' one-element array and handed to Invoke; the proxy does no checking of its own.
            Dim results() As Object = Me.Invoke("Get_EntregasSAPLineAuditoria", New Object() {Documento})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Get_EntregasSAPLineAuditoriaAsync(ByVal Documento As String)
            ' This overload forwards Documento with a Nothing userState.
            Me.Get_EntregasSAPLineAuditoriaAsync(Documento, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Get_EntregasSAPLineAuditoriaAsync(ByVal Documento As String, ByVal userState As Object)
            ' This builds the callback on first use and keeps it in the field for every later
            ' Get_EntregasSAPLineAuditoria async call.
            If (Me.Get_EntregasSAPLineAuditoriaOperationCompleted Is Nothing) Then
                Me.Get_EntregasSAPLineAuditoriaOperationCompleted = AddressOf Me.OnGet_EntregasSAPLineAuditoriaOperationCompleted
            End If
            ' The one-element array must match the blocking overload, so the sync and async paths
            ' produce the same request.
            Me.InvokeAsync("Get_EntregasSAPLineAuditoria", New Object() {Documento}, Me.Get_EntregasSAPLineAuditoriaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGet_EntregasSAPLineAuditoriaOperationCompleted(ByVal arg As Object)
            ' No handler attached means no event args are built and the result is discarded.
            If (Not (Me.Get_EntregasSAPLineAuditoriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' This wraps the framework result in
                ' Get_EntregasSAPLineAuditoriaCompletedEventArgs so handlers receive the reply
                ' through the operation's own event type.
                RaiseEvent Get_EntregasSAPLineAuditoriaCompleted(Me, New Get_EntregasSAPLineAuditoriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateAuditoriaEntregaRecibida", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateAuditoriaEntregaRecibida(ByVal Datos As System.Data.DataSet, ByVal ObjType As String) As String
            ' Datos goes at index 0 and ObjType at index 1. The DataSet is serialized as XML by
            ' the SOAP layer together with the string. The service's answer is a String taken from
            ' index 0 of the reply.
            Dim results() As Object = Me.Invoke("CreateAuditoriaEntregaRecibida", New Object() {Datos, ObjType})
            ' CType to String on element 0 gives Nothing if the service returned no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateAuditoriaEntregaRecibidaAsync(ByVal Datos As System.Data.DataSet, ByVal ObjType As String)
            ' This forwards both arguments unchanged and adds a Nothing userState.
            Me.CreateAuditoriaEntregaRecibidaAsync(Datos, ObjType, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateAuditoriaEntregaRecibidaAsync(ByVal Datos As System.Data.DataSet, ByVal ObjType As String, ByVal userState As Object)
            ' The callback is created lazily once and reused by all later
            ' CreateAuditoriaEntregaRecibida async calls on this instance.
            If (Me.CreateAuditoriaEntregaRecibidaOperationCompleted Is Nothing) Then
                Me.CreateAuditoriaEntregaRecibidaOperationCompleted = AddressOf Me.OnCreateAuditoriaEntregaRecibidaOperationCompleted
            End If
            ' The DataSet reference is placed in the array as is. It is serialized when the
            ' request is written, which happens after InvokeAsync returns, so changes made to
            ' Datos in the meantime may still go out with the request.
            Me.InvokeAsync("CreateAuditoriaEntregaRecibida", New Object() {Datos, ObjType}, Me.CreateAuditoriaEntregaRecibidaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateAuditoriaEntregaRecibidaOperationCompleted(ByVal arg As Object)
            ' This check avoids raising CreateAuditoriaEntregaRecibidaCompleted when no handler is
            ' attached.
            If (Not (Me.CreateAuditoriaEntregaRecibidaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateAuditoriaEntregaRecibidaCompleted(Me, New CreateAuditoriaEntregaRecibidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateExistenciaAuditoria", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateExistenciaAuditoria() As String
            ' The operation takes no parameters and returns a String. The proxy does no parsing of
            ' that string and returns whatever the service sent.
            Dim results() As Object = Me.Invoke("UpdateExistenciaAuditoria", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateExistenciaAuditoriaAsync()
            ' This forwards with Nothing as userState.
            Me.UpdateExistenciaAuditoriaAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateExistenciaAuditoriaAsync(ByVal userState As Object)
            ' The delegate is stored in the field on the first call, so the check is false from
            ' then on.
            If (Me.UpdateExistenciaAuditoriaOperationCompleted Is Nothing) Then
                Me.UpdateExistenciaAuditoriaOperationCompleted = AddressOf Me.OnUpdateExistenciaAuditoriaOperationCompleted
            End If
            ' The empty argument array again reflects that the operation has no parameters.
            Me.InvokeAsync("UpdateExistenciaAuditoria", New Object(-1) {}, Me.UpdateExistenciaAuditoriaOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateExistenciaAuditoriaOperationCompleted(ByVal arg As Object)
            ' Without subscribers the completion is ignored.
            If (Not (Me.UpdateExistenciaAuditoriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateExistenciaAuditoriaCompleted(Me, New UpdateExistenciaAuditoriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/AgregarLineaFacturaProveedorSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AgregarLineaFacturaProveedorSAP(ByVal Documento As String, ByVal Linea As Integer, ByVal Fecha As Date, ByVal Articulo As String, ByVal Nombre As String, ByVal Cantidad As Decimal, ByVal Cantidad1 As Decimal, ByVal cantidad2 As Decimal, ByVal Almacen As String, ByVal Statusdocumento As String, ByVal IdUsuario As String, ByVal TipoDoc As String) As String
            ' Twelve values go out in declared order: Documento at 0, Linea at 1, Fecha at 2, on
            ' through TipoDoc at 11. Cantidad, Cantidad1 and cantidad2 are all Decimal, so
            ' swapping them here would send quantities to the wrong parts without any compile
            ' error.
            Dim results() As Object = Me.Invoke("AgregarLineaFacturaProveedorSAP", New Object() {Documento, Linea, Fecha, Articulo, Nombre, Cantidad, Cantidad1, cantidad2, Almacen, Statusdocumento, IdUsuario, TipoDoc})
            ' The service's String answer is returned without interpretation.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AgregarLineaFacturaProveedorSAPAsync(ByVal Documento As String, ByVal Linea As Integer, ByVal Fecha As Date, ByVal Articulo As String, ByVal Nombre As String, ByVal Cantidad As Decimal, ByVal Cantidad1 As Decimal, ByVal cantidad2 As Decimal, ByVal Almacen As String, ByVal Statusdocumento As String, ByVal IdUsuario As String, ByVal TipoDoc As String)
            ' This passes all twelve arguments through and appends Nothing as the thirteenth, the
            ' userState.
            Me.AgregarLineaFacturaProveedorSAPAsync(Documento, Linea, Fecha, Articulo, Nombre, Cantidad, Cantidad1, cantidad2, Almacen, Statusdocumento, IdUsuario, TipoDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AgregarLineaFacturaProveedorSAPAsync(ByVal Documento As String, ByVal Linea As Integer, ByVal Fecha As Date, ByVal Articulo As String, ByVal Nombre As String, ByVal Cantidad As Decimal, ByVal Cantidad1 As Decimal, ByVal cantidad2 As Decimal, ByVal Almacen As String, ByVal Statusdocumento As String, ByVal IdUsuario As String, ByVal TipoDoc As String, ByVal userState As Object)
            ' The callback for AgregarLineaFacturaProveedorSAP is created once and cached in the
            ' field.
            If (Me.AgregarLineaFacturaProveedorSAPOperationCompleted Is Nothing) Then
                Me.AgregarLineaFacturaProveedorSAPOperationCompleted = AddressOf Me.OnAgregarLineaFacturaProveedorSAPOperationCompleted
            End If
            ' This array must stay identical in order and length to the one in the blocking
            ' function, or the async path would send different data for the same call.
            Me.InvokeAsync("AgregarLineaFacturaProveedorSAP", New Object() {Documento, Linea, Fecha, Articulo, Nombre, Cantidad, Cantidad1, cantidad2, Almacen, Statusdocumento, IdUsuario, TipoDoc}, Me.AgregarLineaFacturaProveedorSAPOperationCompleted, userState)
        End Sub
        
        Private Sub OnAgregarLineaFacturaProveedorSAPOperationCompleted(ByVal arg As Object)
            ' The event backing field is tested so that no work is done when nobody listens.
            If (Not (Me.AgregarLineaFacturaProveedorSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is copied as received, so a failed call surfaces to handlers through this
                ' args object.
                RaiseEvent AgregarLineaFacturaProveedorSAPCompleted(Me, New AgregarLineaFacturaProveedorSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCostoArticuloEM", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCostoArticuloEM(ByVal CodArticulo As String, ByVal Precio As Decimal) As String
            ' CodArticulo is sent as a String and Precio as a boxed Decimal. A Precio of 0 or a
            ' negative value is sent like any other, because the proxy does no range checking.
            Dim results() As Object = Me.Invoke("UpdateCostoArticuloEM", New Object() {CodArticulo, Precio})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateCostoArticuloEMAsync(ByVal CodArticulo As String, ByVal Precio As Decimal)
            ' This forwards both arguments with a Nothing userState.
            Me.UpdateCostoArticuloEMAsync(CodArticulo, Precio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateCostoArticuloEMAsync(ByVal CodArticulo As String, ByVal Precio As Decimal, ByVal userState As Object)
            ' The callback is created lazily on the first UpdateCostoArticuloEM async call and
            ' reused afterwards.
            If (Me.UpdateCostoArticuloEMOperationCompleted Is Nothing) Then
                Me.UpdateCostoArticuloEMOperationCompleted = AddressOf Me.OnUpdateCostoArticuloEMOperationCompleted
            End If
            ' CodArticulo goes at index 0 and Precio at index 1, the same order as the blocking
            ' call.
            Me.InvokeAsync("UpdateCostoArticuloEM", New Object() {CodArticulo, Precio}, Me.UpdateCostoArticuloEMOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCostoArticuloEMOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when UpdateCostoArticuloEMCompleted has no handlers.
            If (Not (Me.UpdateCostoArticuloEMCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCostoArticuloEMCompleted(Me, New UpdateCostoArticuloEMCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Get_TransacionalEntregasProfitLine", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Get_TransacionalEntregasProfitLine(ByVal Documento As String) As System.Data.DataSet
            ' The single Documento argument selects what the service returns. The DataSet comes
            ' back at index 0 and is cast directly.
            Dim results() As Object = Me.Invoke("Get_TransacionalEntregasProfitLine", New Object() {Documento})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Get_TransacionalEntregasProfitLineAsync(ByVal Documento As String)
            ' This forwards Documento with Nothing as userState.
            Me.Get_TransacionalEntregasProfitLineAsync(Documento, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub Get_TransacionalEntregasProfitLineAsync(ByVal Documento As String, ByVal userState As Object)
            ' This creates the completion delegate once, then reuses it.
            If (Me.Get_TransacionalEntregasProfitLineOperationCompleted Is Nothing) Then
                Me.Get_TransacionalEntregasProfitLineOperationCompleted = AddressOf Me.OnGet_TransacionalEntregasProfitLineOperationCompleted
            End If
            ' The one-element argument array mirrors the blocking
            ' Get_TransacionalEntregasProfitLine.
            Me.InvokeAsync("Get_TransacionalEntregasProfitLine", New Object() {Documento}, Me.Get_TransacionalEntregasProfitLineOperationCompleted, userState)
        End Sub
        
        Private Sub OnGet_TransacionalEntregasProfitLineOperationCompleted(ByVal arg As Object)
            ' The event args are built only when a handler is subscribed.
            If (Not (Me.Get_TransacionalEntregasProfitLineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Get_TransacionalEntregasProfitLineCompleted(Me, New Get_TransacionalEntregasProfitLineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAlmacenPosTransaccionalEntregaProfit", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAlmacenPosTransaccionalEntregaProfit() As System.Data.DataSet
            ' This takes no arguments, so zero elements are sent, and it casts the reply's first
            ' element to DataSet.
            Dim results() As Object = Me.Invoke("GetAlmacenPosTransaccionalEntregaProfit", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAlmacenPosTransaccionalEntregaProfitAsync()
            ' This delegates with a Nothing userState.
            Me.GetAlmacenPosTransaccionalEntregaProfitAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAlmacenPosTransaccionalEntregaProfitAsync(ByVal userState As Object)
            ' The callback is cached in the field after the first async call.
            If (Me.GetAlmacenPosTransaccionalEntregaProfitOperationCompleted Is Nothing) Then
                Me.GetAlmacenPosTransaccionalEntregaProfitOperationCompleted = AddressOf Me.OnGetAlmacenPosTransaccionalEntregaProfitOperationCompleted
            End If
            ' The operation name string must match the attribute-marked blocking function's name
            ' for the request metadata to be found.
            Me.InvokeAsync("GetAlmacenPosTransaccionalEntregaProfit", New Object(-1) {}, Me.GetAlmacenPosTransaccionalEntregaProfitOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAlmacenPosTransaccionalEntregaProfitOperationCompleted(ByVal arg As Object)
            ' With no listener, the result is dropped without allocating event args.
            If (Not (Me.GetAlmacenPosTransaccionalEntregaProfitCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAlmacenPosTransaccionalEntregaProfitCompleted(Me, New GetAlmacenPosTransaccionalEntregaProfitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateTrasladoDestinoProfit2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateTrasladoDestinoProfit2K8(ByVal DatosTraslado As System.Data.DataSet) As String
            ' DatosTraslado is the only argument and is serialized as a DataSet. The String at
            ' index 0 of the reply is returned as is.
            Dim results() As Object = Me.Invoke("CreateTrasladoDestinoProfit2K8", New Object() {DatosTraslado})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateTrasladoDestinoProfit2K8Async(ByVal DatosTraslado As System.Data.DataSet)
            ' This forwards DatosTraslado and a Nothing userState.
            Me.CreateTrasladoDestinoProfit2K8Async(DatosTraslado, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateTrasladoDestinoProfit2K8Async(ByVal DatosTraslado As System.Data.DataSet, ByVal userState As Object)
            ' The callback is created lazily on the first call, and the field keeps it for later
            ' ones.
            If (Me.CreateTrasladoDestinoProfit2K8OperationCompleted Is Nothing) Then
                Me.CreateTrasladoDestinoProfit2K8OperationCompleted = AddressOf Me.OnCreateTrasladoDestinoProfit2K8OperationCompleted
            End If
            ' The one-element array holds the DataSet reference, which is serialized when the
            ' request is written.
            Me.InvokeAsync("CreateTrasladoDestinoProfit2K8", New Object() {DatosTraslado}, Me.CreateTrasladoDestinoProfit2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateTrasladoDestinoProfit2K8OperationCompleted(ByVal arg As Object)
            ' Skips raising CreateTrasladoDestinoProfit2K8Completed when there are no handlers.
            If (Not (Me.CreateTrasladoDestinoProfit2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateTrasladoDestinoProfit2K8Completed(Me, New CreateTrasladoDestinoProfit2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateTransaccionalEntregaProfitRecibido", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateTransaccionalEntregaProfitRecibido(ByVal NDocumento As String) As String
            ' This and UpdateTransaccionalEntregaProfitRechazado share one signature: one
            ' NDocumento string in and a String out. Only the operation name passed to Invoke
            ' decides which remote action runs, so mixing up the two names would silently invoke
            ' the other operation.
            Dim results() As Object = Me.Invoke("UpdateTransaccionalEntregaProfitRecibido", New Object() {NDocumento})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateTransaccionalEntregaProfitRecibidoAsync(ByVal NDocumento As String)
            ' This forwards NDocumento with a Nothing userState.
            Me.UpdateTransaccionalEntregaProfitRecibidoAsync(NDocumento, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateTransaccionalEntregaProfitRecibidoAsync(ByVal NDocumento As String, ByVal userState As Object)
            ' The callback for this operation is built once and then reused.
            If (Me.UpdateTransaccionalEntregaProfitRecibidoOperationCompleted Is Nothing) Then
                Me.UpdateTransaccionalEntregaProfitRecibidoOperationCompleted = AddressOf Me.OnUpdateTransaccionalEntregaProfitRecibidoOperationCompleted
            End If
            ' The operation name here must stay the same as in the blocking function so both paths
            ' reach the same remote method.
            Me.InvokeAsync("UpdateTransaccionalEntregaProfitRecibido", New Object() {NDocumento}, Me.UpdateTransaccionalEntregaProfitRecibidoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateTransaccionalEntregaProfitRecibidoOperationCompleted(ByVal arg As Object)
            ' No subscribers means no event args and no event.
            If (Not (Me.UpdateTransaccionalEntregaProfitRecibidoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateTransaccionalEntregaProfitRecibidoCompleted(Me, New UpdateTransaccionalEntregaProfitRecibidoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateTransaccionalEntregaProfitRechazado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateTransaccionalEntregaProfitRechazado(ByVal NDocumento As String) As String
            ' This sends NDocumento as the single argument under the Rechazado operation name and
            ' returns the reply String from index 0.
            Dim results() As Object = Me.Invoke("UpdateTransaccionalEntregaProfitRechazado", New Object() {NDocumento})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateTransaccionalEntregaProfitRechazadoAsync(ByVal NDocumento As String)
            ' This forwards with Nothing as userState.
            Me.UpdateTransaccionalEntregaProfitRechazadoAsync(NDocumento, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateTransaccionalEntregaProfitRechazadoAsync(ByVal NDocumento As String, ByVal userState As Object)
            ' The completion delegate is cached in the field after first use.
            If (Me.UpdateTransaccionalEntregaProfitRechazadoOperationCompleted Is Nothing) Then
                Me.UpdateTransaccionalEntregaProfitRechazadoOperationCompleted = AddressOf Me.OnUpdateTransaccionalEntregaProfitRechazadoOperationCompleted
            End If
            ' This sends the same one-element array as the blocking call.
            Me.InvokeAsync("UpdateTransaccionalEntregaProfitRechazado", New Object() {NDocumento}, Me.UpdateTransaccionalEntregaProfitRechazadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateTransaccionalEntregaProfitRechazadoOperationCompleted(ByVal arg As Object)
            ' Raising is skipped when UpdateTransaccionalEntregaProfitRechazadoCompleted has no
            ' handlers.
            If (Not (Me.UpdateTransaccionalEntregaProfitRechazadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateTransaccionalEntregaProfitRechazadoCompleted(Me, New UpdateTransaccionalEntregaProfitRechazadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTransaccionalEntregaProfitSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTransaccionalEntregaProfitSelectAll() As System.Data.DataSet
            ' This call is parameterless, so it sends an empty argument array and casts the
            ' DataSet from reply index 0.
            Dim results() As Object = Me.Invoke("GetTransaccionalEntregaProfitSelectAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTransaccionalEntregaProfitSelectAllAsync()
            ' This delegates with Nothing as userState.
            Me.GetTransaccionalEntregaProfitSelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTransaccionalEntregaProfitSelectAllAsync(ByVal userState As Object)
            ' The callback is created once and kept in the field for later calls.
            If (Me.GetTransaccionalEntregaProfitSelectAllOperationCompleted Is Nothing) Then
                Me.GetTransaccionalEntregaProfitSelectAllOperationCompleted = AddressOf Me.OnGetTransaccionalEntregaProfitSelectAllOperationCompleted
            End If
            ' The zero-element array matches the blocking GetTransaccionalEntregaProfitSelectAll.
            Me.InvokeAsync("GetTransaccionalEntregaProfitSelectAll", New Object(-1) {}, Me.GetTransaccionalEntregaProfitSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTransaccionalEntregaProfitSelectAllOperationCompleted(ByVal arg As Object)
            ' The completion is ignored when no handler is attached.
            If (Not (Me.GetTransaccionalEntregaProfitSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTransaccionalEntregaProfitSelectAllCompleted(Me, New GetTransaccionalEntregaProfitSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextSolicitudTrasladoCorrelativo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextSolicitudTrasladoCorrelativo(ByVal Codsucursal As String) As String
            ' Codsucursal is the sole argument. Every call is a fresh round trip, and the proxy
            ' keeps no cache of returned values, so two calls send two separate requests.
            Dim results() As Object = Me.Invoke("GetNextSolicitudTrasladoCorrelativo", New Object() {Codsucursal})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextSolicitudTrasladoCorrelativoAsync(ByVal Codsucursal As String)
            ' This forwards Codsucursal with a Nothing userState to the overload that takes a
            ' userState.
            Me.GetNextSolicitudTrasladoCorrelativoAsync(Codsucursal, Nothing)
        End Sub
        
    End Class
    
End Namespace
