' Client-side SOAP calls for lot, IMEI/serial and article-group data, each web operation exposed
' as a blocking call plus an event-based asynchronous pair. A blocking call packs its arguments,
' in parameter order, into an Object array for the inherited Invoke and casts the first element of
' the reply array to the declared return type. An asynchronous call stores a completion callback
' in a per-operation field on first use, then passes the same argument array and a caller state
' object to InvokeAsync. That callback later copies the base completion arguments into an
' operation-specific event argument and raises the matching Completed event, but only when a
' handler is attached. The operations share only the inherited connection settings (URL,
' credentials, timeout) and their own callback fields, and no client-side order between calls is
' enforced here.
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
        ''' Event-based entry point for the IMEI/serial lookup: it returns at once, and the outcome
        ''' arrives through Buscar_IMEISerial_ArticuloCompleted, raised from the completion
        ''' callback. userState identifies this call for CancelAsync and comes back in the event
        ''' arguments; the base protocol rejects a second outstanding call that reuses a state
        ''' object still pending.
        ''' </summary>
        Public Overloads Sub Buscar_IMEISerial_ArticuloAsync(ByVal CodArticulo As String, ByVal IMEI As String, ByVal userState As Object)
            ' The callback delegate is created once and cached in its field, so repeated calls
            ' reuse it instead of allocating a new delegate; after the first call it stays set for
            ' the life of the proxy.
            If (Me.Buscar_IMEISerial_ArticuloOperationCompleted Is Nothing) Then
                Me.Buscar_IMEISerial_ArticuloOperationCompleted = AddressOf Me.OnBuscar_IMEISerial_ArticuloOperationCompleted
            End If
            ' The string must equal the name of the proxy method that carries the SOAP attributes,
            ' because the base class finds the message layout by that name; the array order must
            ' match that method's parameter list.
            Me.InvokeAsync("Buscar_IMEISerial_Articulo", New Object() {CodArticulo, IMEI}, Me.Buscar_IMEISerial_ArticuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the exchange ends: with a reply, with an error or cancelled. InvokeAsync posts
        ''' it through the synchronization context captured when the call started, so in a UI
        ''' application the handler runs on the thread that made the call.
        ''' </summary>
        Private Sub OnBuscar_IMEISerial_ArticuloOperationCompleted(ByVal arg As Object)
            ' With no subscriber the result is dropped silently, errors included, so a caller that
            ' must see failures has to attach a handler before starting the call.
            If (Not (Me.Buscar_IMEISerial_ArticuloCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs, so the cast holds.
                ' Results is the reply array whose first element is the return value, and it has
                ' no meaning when Error is set or Cancelled is true.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed on unchanged, so a handler tells a
                ' SOAP fault or transport failure apart from a normal reply by checking Error
                ' before reading any result.
                RaiseEvent Buscar_IMEISerial_ArticuloCompleted(Me, New Buscar_IMEISerial_ArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding: the request body is one element named after the
        ''' operation in the request namespace, with one child per parameter named after that
        ''' parameter. Renaming CodImei or reordering parameters therefore changes the message the
        ''' server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/VerificarIMEIUnico", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificarIMEIUnico(ByVal CodImei As String) As Boolean
            ' Blocking call: the thread waits for the HTTP reply or the inherited Timeout. A SOAP
            ' fault surfaces as a SoapException and a transport failure as a WebException, both
            ' thrown to the caller.
            Dim results() As Object = Me.Invoke("VerificarIMEIUnico", New Object() {CodImei})
            ' results(0) is the deserialized return element. Under Option Strict Off this CType is
            ' still a run-time conversion; a Nothing value converts to False, so an absent value
            ' would read the same as a False reply.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the state object, so the event arguments
        ''' carry no state to tell this call apart from others.
        ''' </summary>
        Public Overloads Sub VerificarIMEIUnicoAsync(ByVal CodImei As String)
            Me.VerificarIMEIUnicoAsync(CodImei, Nothing)
        End Sub
        
        Public Overloads Sub VerificarIMEIUnicoAsync(ByVal CodImei As String, ByVal userState As Object)
            If (Me.VerificarIMEIUnicoOperationCompleted Is Nothing) Then
                Me.VerificarIMEIUnicoOperationCompleted = AddressOf Me.OnVerificarIMEIUnicoOperationCompleted
            End If
            ' Returns before the exchange completes. Failures from the exchange are not thrown
            ' here; they arrive in the Error property of the completion event.
            Me.InvokeAsync("VerificarIMEIUnico", New Object() {CodImei}, Me.VerificarIMEIUnicoOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificarIMEIUnicoOperationCompleted(ByVal arg As Object)
            ' Same guard as the lookup handler: if nothing is subscribed when the reply lands, the
            ' call completes without notice.
            If (Not (Me.VerificarIMEIUnicoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerificarIMEIUnicoCompleted(Me, New VerificarIMEIUnicoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an article code and an IMEI and returns the reply as a DataSet. The service's
        ''' schema in the response defines its tables and columns, not this proxy.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponiblidaIMEI_Articulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDisponiblidaIMEI_Articulo(ByVal CodArticulo As String, ByVal IMEI As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetDisponiblidaIMEI_Articulo", New Object() {CodArticulo, IMEI})
            ' If the reply element is nil, the cast yields Nothing rather than an empty DataSet,
            ' so callers should check the result before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetDisponiblidaIMEI_ArticuloAsync(ByVal CodArticulo As String, ByVal IMEI As String)
            ' Forwards Nothing as the state; the completion event still fires, but its UserState
            ' is Nothing.
            Me.GetDisponiblidaIMEI_ArticuloAsync(CodArticulo, IMEI, Nothing)
        End Sub
        
        Public Overloads Sub GetDisponiblidaIMEI_ArticuloAsync(ByVal CodArticulo As String, ByVal IMEI As String, ByVal userState As Object)
            If (Me.GetDisponiblidaIMEI_ArticuloOperationCompleted Is Nothing) Then
                Me.GetDisponiblidaIMEI_ArticuloOperationCompleted = AddressOf Me.OnGetDisponiblidaIMEI_ArticuloOperationCompleted
            End If
            Me.InvokeAsync("GetDisponiblidaIMEI_Articulo", New Object() {CodArticulo, IMEI}, Me.GetDisponiblidaIMEI_ArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDisponiblidaIMEI_ArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDisponiblidaIMEI_ArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDisponiblidaIMEI_ArticuloCompleted(Me, New GetDisponiblidaIMEI_ArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four strings go out in this fixed order (lot, article, warehouse, document number), each
        ''' as a child element named after its parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetLoteByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLoteByCodigo(ByVal Lote As String, ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal NumDoc As String) As System.Data.DataSet
            ' The array literal fixes the positional mapping. Because every parameter is a String,
            ' swapping two entries would still compile but would send the values under the wrong
            ' element names.
            Dim results() As Object = Me.Invoke("GetLoteByCodigo", New Object() {Lote, CodArticulo, CodigoAlmacen, NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates to the five-argument overload with no state object.
        ''' </summary>
        Public Overloads Sub GetLoteByCodigoAsync(ByVal Lote As String, ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal NumDoc As String)
            Me.GetLoteByCodigoAsync(Lote, CodArticulo, CodigoAlmacen, NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetLoteByCodigoAsync(ByVal Lote As String, ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetLoteByCodigoOperationCompleted Is Nothing) Then
                Me.GetLoteByCodigoOperationCompleted = AddressOf Me.OnGetLoteByCodigoOperationCompleted
            End If
            ' Same four-value array as the blocking form, so both paths build an identical
            ' request.
            Me.InvokeAsync("GetLoteByCodigo", New Object() {Lote, CodArticulo, CodigoAlmacen, NumDoc}, Me.GetLoteByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLoteByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLoteByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLoteByCodigoCompleted(Me, New GetLoteByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same kind of lookup, keyed on article, warehouse and document with no lot code,
        ''' returning the reply DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetLotesByCodArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLotesByCodArticulo(ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal NumDoc As String) As System.Data.DataSet
            ' Three values, in parameter order; the order again decides which element each value
            ' is sent under.
            Dim results() As Object = Me.Invoke("GetLotesByCodArticulo", New Object() {CodArticulo, CodigoAlmacen, NumDoc})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetLotesByCodArticuloAsync(ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal NumDoc As String)
            Me.GetLotesByCodArticuloAsync(CodArticulo, CodigoAlmacen, NumDoc, Nothing)
        End Sub
        
        Public Overloads Sub GetLotesByCodArticuloAsync(ByVal CodArticulo As String, ByVal CodigoAlmacen As String, ByVal NumDoc As String, ByVal userState As Object)
            If (Me.GetLotesByCodArticuloOperationCompleted Is Nothing) Then
                Me.GetLotesByCodArticuloOperationCompleted = AddressOf Me.OnGetLotesByCodArticuloOperationCompleted
            End If
            Me.InvokeAsync("GetLotesByCodArticulo", New Object() {CodArticulo, CodigoAlmacen, NumDoc}, Me.GetLotesByCodArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLotesByCodArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLotesByCodArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLotesByCodArticuloCompleted(Me, New GetLotesByCodArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation: the request body is an empty wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosGrupos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosGrupos() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array (upper bound -1), matching the empty
            ' parameter list.
            Dim results() As Object = Me.Invoke("GetArticulosGrupos", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetArticulosGruposAsync()
            Me.GetArticulosGruposAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetArticulosGruposAsync(ByVal userState As Object)
            If (Me.GetArticulosGruposOperationCompleted Is Nothing) Then
                Me.GetArticulosGruposOperationCompleted = AddressOf Me.OnGetArticulosGruposOperationCompleted
            End If
            ' The async form sends the same empty argument array, so both paths produce the same
            ' empty request.
            Me.InvokeAsync("GetArticulosGrupos", New Object(-1) {}, Me.GetArticulosGruposOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArticulosGruposOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosGruposCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticulosGruposCompleted(Me, New GetArticulosGruposCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the value as a String, not a number. Text such as a value with leading zeros
        ''' therefore reaches the caller exactly as sent, without being parsed.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextGrupoArticuloNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextGrupoArticuloNumber() As String
            Dim results() As Object = Me.Invoke("GetNextGrupoArticuloNumber", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' No-state overload; it relies on the cached callback like every other async pair.
        ''' </summary>
        Public Overloads Sub GetNextGrupoArticuloNumberAsync()
            Me.GetNextGrupoArticuloNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextGrupoArticuloNumberAsync(ByVal userState As Object)
            If (Me.GetNextGrupoArticuloNumberOperationCompleted Is Nothing) Then
                Me.GetNextGrupoArticuloNumberOperationCompleted = AddressOf Me.OnGetNextGrupoArticuloNumberOperationCompleted
            End If
            Me.InvokeAsync("GetNextGrupoArticuloNumber", New Object(-1) {}, Me.GetNextGrupoArticuloNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextGrupoArticuloNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextGrupoArticuloNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextGrupoArticuloNumberCompleted(Me, New GetNextGrupoArticuloNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless read that returns the service's full reply for this operation as a
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGrupoArticuloSAPB1All", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoArticuloSAPB1All() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetGrupoArticuloSAPB1All", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetGrupoArticuloSAPB1AllAsync()
            Me.GetGrupoArticuloSAPB1AllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoArticuloSAPB1AllAsync(ByVal userState As Object)
            If (Me.GetGrupoArticuloSAPB1AllOperationCompleted Is Nothing) Then
                Me.GetGrupoArticuloSAPB1AllOperationCompleted = AddressOf Me.OnGetGrupoArticuloSAPB1AllOperationCompleted
            End If
            Me.InvokeAsync("GetGrupoArticuloSAPB1All", New Object(-1) {}, Me.GetGrupoArticuloSAPB1AllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoArticuloSAPB1AllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGrupoArticuloSAPB1AllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGrupoArticuloSAPB1AllCompleted(Me, New GetGrupoArticuloSAPB1AllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The CodGrpArt parameter name also appears in the delete and create/update operations
        ''' below, so the same code string is sent under the same element name for read, write and
        ''' delete.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGrupoArticulo_SelectAllByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoArticulo_SelectAllByCodigo(ByVal CodGrpArt As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetGrupoArticulo_SelectAllByCodigo", New Object() {CodGrpArt})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Delegates with Nothing as the state object.
        ''' </summary>
        Public Overloads Sub GetGrupoArticulo_SelectAllByCodigoAsync(ByVal CodGrpArt As String)
            Me.GetGrupoArticulo_SelectAllByCodigoAsync(CodGrpArt, Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoArticulo_SelectAllByCodigoAsync(ByVal CodGrpArt As String, ByVal userState As Object)
            If (Me.GetGrupoArticulo_SelectAllByCodigoOperationCompleted Is Nothing) Then
                Me.GetGrupoArticulo_SelectAllByCodigoOperationCompleted = AddressOf Me.OnGetGrupoArticulo_SelectAllByCodigoOperationCompleted
            End If
            Me.InvokeAsync("GetGrupoArticulo_SelectAllByCodigo", New Object() {CodGrpArt}, Me.GetGrupoArticulo_SelectAllByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoArticulo_SelectAllByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGrupoArticulo_SelectAllByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGrupoArticulo_SelectAllByCodigoCompleted(Me, New GetGrupoArticulo_SelectAllByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This parameter is named Grupo rather than CodGrpArt, so the value travels in an element
        ''' named Grupo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGrupoAsignado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoAsignado(ByVal Grupo As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetGrupoAsignado", New Object() {Grupo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetGrupoAsignadoAsync(ByVal Grupo As String)
            Me.GetGrupoAsignadoAsync(Grupo, Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoAsignadoAsync(ByVal Grupo As String, ByVal userState As Object)
            If (Me.GetGrupoAsignadoOperationCompleted Is Nothing) Then
                Me.GetGrupoAsignadoOperationCompleted = AddressOf Me.OnGetGrupoAsignadoOperationCompleted
            End If
            Me.InvokeAsync("GetGrupoAsignado", New Object() {Grupo}, Me.GetGrupoAsignadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoAsignadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGrupoAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGrupoAsignadoCompleted(Me, New GetGrupoAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Delete reports its outcome as a String in the reply, not as a Boolean, so callers must
        ''' interpret the text; a SOAP fault still throws from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteGrupoArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteGrupoArticulo(ByVal CodGrpArt As String) As String
            Dim results() As Object = Me.Invoke("DeleteGrupoArticulo", New Object() {CodGrpArt})
            ' If the reply element is nil, the cast gives Nothing, which callers should handle
            ' separately from an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteGrupoArticuloAsync(ByVal CodGrpArt As String)
            Me.DeleteGrupoArticuloAsync(CodGrpArt, Nothing)
        End Sub
        
        Public Overloads Sub DeleteGrupoArticuloAsync(ByVal CodGrpArt As String, ByVal userState As Object)
            If (Me.DeleteGrupoArticuloOperationCompleted Is Nothing) Then
                Me.DeleteGrupoArticuloOperationCompleted = AddressOf Me.OnDeleteGrupoArticuloOperationCompleted
            End If
            Me.InvokeAsync("DeleteGrupoArticulo", New Object() {CodGrpArt}, Me.DeleteGrupoArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteGrupoArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteGrupoArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteGrupoArticuloCompleted(Me, New DeleteGrupoArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' PorcComision is a Decimal, written as xsd:decimal in invariant-culture form: 12.5 is
        ''' sent as 12.5 whatever the client's locale, and the client does no rounding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateGrupoArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateGrupoArticulo(ByVal CodGrpArt As String, ByVal Descripcion As String, ByVal PorcComision As Decimal) As String
            ' One call serves both insert and update with the same three values; the returned
            ' String carries the outcome.
            Dim results() As Object = Me.Invoke("CreateUpdateGrupoArticulo", New Object() {CodGrpArt, Descripcion, PorcComision})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateUpdateGrupoArticuloAsync(ByVal CodGrpArt As String, ByVal Descripcion As String, ByVal PorcComision As Decimal)
            Me.CreateUpdateGrupoArticuloAsync(CodGrpArt, Descripcion, PorcComision, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdateGrupoArticuloAsync(ByVal CodGrpArt As String, ByVal Descripcion As String, ByVal PorcComision As Decimal, ByVal userState As Object)
            If (Me.CreateUpdateGrupoArticuloOperationCompleted Is Nothing) Then
                Me.CreateUpdateGrupoArticuloOperationCompleted = AddressOf Me.OnCreateUpdateGrupoArticuloOperationCompleted
            End If
            ' The Decimal is boxed into the Object array when this line runs, so later changes to
            ' the caller's variable do not affect the pending request.
            Me.InvokeAsync("CreateUpdateGrupoArticulo", New Object() {CodGrpArt, Descripcion, PorcComision}, Me.CreateUpdateGrupoArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateGrupoArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateGrupoArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateGrupoArticuloCompleted(Me, New CreateUpdateGrupoArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name must match the web method exactly, prefix and casing included,
        ''' because it appears in the SOAP action, the wrapper element name and the Invoke lookup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/sp_NORVALOR_GetGrupoArticulos_ByCodArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sp_NORVALOR_GetGrupoArticulos_ByCodArticulo(ByVal CodArticulo As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("sp_NORVALOR_GetGrupoArticulos_ByCodArticulo", New Object() {CodArticulo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub sp_NORVALOR_GetGrupoArticulos_ByCodArticuloAsync(ByVal CodArticulo As String)
            Me.sp_NORVALOR_GetGrupoArticulos_ByCodArticuloAsync(CodArticulo, Nothing)
        End Sub
        
        Public Overloads Sub sp_NORVALOR_GetGrupoArticulos_ByCodArticuloAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.sp_NORVALOR_GetGrupoArticulos_ByCodArticuloOperationCompleted Is Nothing) Then
                Me.sp_NORVALOR_GetGrupoArticulos_ByCodArticuloOperationCompleted = AddressOf Me.Onsp_NORVALOR_GetGrupoArticulos_ByCodArticuloOperationCompleted
            End If
            ' The async path uses the same name string, so renaming the operation means changing
            ' it in every place it appears here.
            Me.InvokeAsync("sp_NORVALOR_GetGrupoArticulos_ByCodArticulo", New Object() {CodArticulo}, Me.sp_NORVALOR_GetGrupoArticulos_ByCodArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub Onsp_NORVALOR_GetGrupoArticulos_ByCodArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.sp_NORVALOR_GetGrupoArticulos_ByCodArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sp_NORVALOR_GetGrupoArticulos_ByCodArticuloCompleted(Me, New sp_NORVALOR_GetGrupoArticulos_ByCodArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless read returning the reply DataSet, with the same empty request body as the
        ''' other parameterless operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGruposArticulosVentaControlada", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGruposArticulosVentaControlada() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetGruposArticulosVentaControlada", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetGruposArticulosVentaControladaAsync()
            Me.GetGruposArticulosVentaControladaAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetGruposArticulosVentaControladaAsync(ByVal userState As Object)
            If (Me.GetGruposArticulosVentaControladaOperationCompleted Is Nothing) Then
                Me.GetGruposArticulosVentaControladaOperationCompleted = AddressOf Me.OnGetGruposArticulosVentaControladaOperationCompleted
            End If
            Me.InvokeAsync("GetGruposArticulosVentaControlada", New Object(-1) {}, Me.GetGruposArticulosVentaControladaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGruposArticulosVentaControladaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGruposArticulosVentaControladaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGruposArticulosVentaControladaCompleted(Me, New GetGruposArticulosVentaControladaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the group-number call, this returns the value as a String, so its text, including
        ''' any leading zeros, is kept as the service produced it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextSubgrupoNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextSubgrupoNumber() As String
            Dim results() As Object = Me.Invoke("GetNextSubgrupoNumber", New Object(-1) {})
            ' A nil reply element gives Nothing here, not an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNextSubgrupoNumberAsync()
            Me.GetNextSubgrupoNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextSubgrupoNumberAsync(ByVal userState As Object)
            If (Me.GetNextSubgrupoNumberOperationCompleted Is Nothing) Then
                Me.GetNextSubgrupoNumberOperationCompleted = AddressOf Me.OnGetNextSubgrupoNumberOperationCompleted
            End If
            Me.InvokeAsync("GetNextSubgrupoNumber", New Object(-1) {}, Me.GetNextSubgrupoNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextSubgrupoNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextSubgrupoNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextSubgrupoNumberCompleted(Me, New GetNextSubgrupoNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless read of all rows this operation returns, as a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetSubgrupo_SelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSubgrupo_SelectAll() As System.Data.DataSet
            ' Zero-length argument array, as in the other parameterless calls.
            Dim results() As Object = Me.Invoke("GetSubgrupo_SelectAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSubgrupo_SelectAllAsync()
            Me.GetSubgrupo_SelectAllAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The first call stores the callback in its field; later calls reuse it, as in every async
        ''' pair here.
        ''' </summary>
        Public Overloads Sub GetSubgrupo_SelectAllAsync(ByVal userState As Object)
            If (Me.GetSubgrupo_SelectAllOperationCompleted Is Nothing) Then
                Me.GetSubgrupo_SelectAllOperationCompleted = AddressOf Me.OnGetSubgrupo_SelectAllOperationCompleted
            End If
            ' Unlike the blocking form, this returns before the reply arrives. The DataSet reaches
            ' the caller only through the completion path, and errors arrive there too instead of
            ' being thrown.
            Me.InvokeAsync("GetSubgrupo_SelectAll", New Object(-1) {}, Me.GetSubgrupo_SelectAllOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
