' Client-side SOAP proxy methods that send item barcode, serial and IMEI lookups and updates to a
' remote web service and return its replies. Each operation has a blocking form, an event-based
' asynchronous form, or both. A blocking form calls the inherited Invoke with the operation name
' and a positional argument array, then casts element 0 of the returned array to its declared
' type. An asynchronous form builds a completion delegate once, caches it in a field and passes it
' to InvokeAsync with the caller's userState. The matching private handler then wraps the base
' completion arguments in an operation-specific args object and raises the public Completed event.
' Overloads without userState pass Nothing, so every asynchronous path reaches the same
' InvokeAsync call.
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
        Public Overloads Sub VerificarCodigoCampoAdicionalEnUsoAsync(ByVal numeroCampo As Integer, ByVal codigo As String, ByVal userState As Object)
            ' The completion delegate is built on first use and kept in a field, so later calls
            ' reuse one instance instead of allocating a new delegate per request; the field stays
            ' Nothing until the first asynchronous call of this operation.
            If (Me.VerificarCodigoCampoAdicionalEnUsoOperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so the cached delegate always reports back
                ' through this proxy object's event.
                Me.VerificarCodigoCampoAdicionalEnUsoOperationCompleted = AddressOf Me.OnVerificarCodigoCampoAdicionalEnUsoOperationCompleted
            End If
            ' numeroCampo is boxed and placed before codigo; the base class maps array elements
            ' onto the operation's parameters by position, so reordering them would mismatch
            ' values to parameter elements. The call returns at once and the reply arrives later
            ' through the handler below. The base class rejects a non-Nothing userState that is
            ' already tied to an outstanding call, so concurrent calls need distinct state objects
            ' or Nothing.
            Me.InvokeAsync("VerificarCodigoCampoAdicionalEnUso", New Object() {numeroCampo, codigo}, Me.VerificarCodigoCampoAdicionalEnUsoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class finishes the exchange, on the synchronization context captured
        ''' when InvokeAsync was called, such as the UI thread in a forms application; the argument
        ''' is an InvokeCompletedEventArgs typed as Object.
        ''' </summary>
        Private Sub OnVerificarCodigoCampoAdicionalEnUsoOperationCompleted(ByVal arg As Object)
            ' The hidden backing field of the event is Nothing when no handler is attached;
            ' testing it first skips the cast and the event args allocation, and the reply,
            ' including any error, is then dropped without notice.
            If (Not (Me.VerificarCodigoCampoAdicionalEnUsoCompletedEvent) Is Nothing) Then
                ' The callback signature carries only Object, so the cast is required; an argument
                ' of any other type would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged. When the
                ' call failed, Error holds the exception and the results should not be read.
                ' UserState is the object given to the Async overload, which lets one handler tell
                ' concurrent calls apart.
                RaiseEvent VerificarCodigoCampoAdicionalEnUsoCompleted(Me, New VerificarCodigoCampoAdicionalEnUsoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAdicional03SelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdicional03SelectAll() As System.Data.DataSet
            ' New Object(-1) {} declares an array whose upper bound is -1, that is, zero elements,
            ' because the operation takes no parameters. Invoke blocks the calling thread until
            ' the reply arrives and reports transport errors and SOAP faults by throwing, not
            ' through a special return value.
            Dim results() As Object = Me.Invoke("GetAdicional03SelectAll", New Object(-1) {})
            ' Invoke returns the response's return value at index 0. CType only casts, so if that
            ' element is Nothing the caller receives Nothing and should test for it before reading
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAdicional03SelectAllAsync()
            ' With Nothing as userState, the completed event cannot distinguish this call from
            ' others started the same way.
            Me.GetAdicional03SelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAdicional03SelectAllAsync(ByVal userState As Object)
            ' Same lazy caching as the other operations; this delegate targets only the
            ' GetAdicional03SelectAll handler, so each operation keeps its own field.
            If (Me.GetAdicional03SelectAllOperationCompleted Is Nothing) Then
                Me.GetAdicional03SelectAllOperationCompleted = AddressOf Me.OnGetAdicional03SelectAllOperationCompleted
            End If
            ' The argument array must stay empty because the operation declares no parameters and
            ' the base class matches the array against them by position.
            Me.InvokeAsync("GetAdicional03SelectAll", New Object(-1) {}, Me.GetAdicional03SelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAdicional03SelectAllOperationCompleted(ByVal arg As Object)
            ' Callers must subscribe to GetAdicional03SelectAllCompleted before the reply comes
            ' back, or this check finds no handler and the result is discarded.
            If (Not (Me.GetAdicional03SelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAdicional03SelectAllCompleted(Me, New GetAdicional03SelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAdicional05SelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdicional05SelectAll() As System.Data.DataSet
            ' As with GetAdicional03SelectAll, an empty argument array is sent and the call blocks
            ' until the DataSet in the first result slot is available.
            Dim results() As Object = Me.Invoke("GetAdicional05SelectAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAdicional05SelectAllAsync()
            ' Delegates to the userState overload with Nothing, so repeated calls through this
            ' overload share no distinguishing state.
            Me.GetAdicional05SelectAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAdicional05SelectAllAsync(ByVal userState As Object)
            ' The cached delegate is shared by every GetAdicional05SelectAll call on this
            ' instance; all of them complete through the same handler.
            If (Me.GetAdicional05SelectAllOperationCompleted Is Nothing) Then
                Me.GetAdicional05SelectAllOperationCompleted = AddressOf Me.OnGetAdicional05SelectAllOperationCompleted
            End If
            ' The operation name string has to match a method on this class that carries
            ' SoapDocumentMethodAttribute, because the base class looks up the SOAP action and
            ' message layout by that name; a misspelling fails only at run time.
            Me.InvokeAsync("GetAdicional05SelectAll", New Object(-1) {}, Me.GetAdicional05SelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAdicional05SelectAllOperationCompleted(ByVal arg As Object)
            ' The handler wraps the base results in GetAdicional05SelectAllCompletedEventArgs,
            ' which is the type that subscribers to this event receive.
            If (Not (Me.GetAdicional05SelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAdicional05SelectAllCompleted(Me, New GetAdicional05SelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBarrasPOS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBarrasPOS(ByVal Codigo As String) As String
            ' Codigo travels as the only array element; a Nothing Codigo is still sent, and the
            ' service decides how to treat it.
            Dim results() As Object = Me.Invoke("GetBarrasPOS", New Object() {Codigo})
            ' If the first result is Nothing, CType yields Nothing rather than an empty string, so
            ' callers comparing the text should allow for both.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBarrasPOSAsync(ByVal Codigo As String)
            ' Forwards with Nothing as userState so that both overloads share one code path.
            Me.GetBarrasPOSAsync(Codigo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBarrasPOSAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Lazily creates the GetBarrasPOS completion delegate once per proxy instance.
            If (Me.GetBarrasPOSOperationCompleted Is Nothing) Then
                Me.GetBarrasPOSOperationCompleted = AddressOf Me.OnGetBarrasPOSOperationCompleted
            End If
            ' Codigo is captured in the array when this line runs, so reassigning the caller's
            ' variable afterwards does not change what is sent.
            Me.InvokeAsync("GetBarrasPOS", New Object() {Codigo}, Me.GetBarrasPOSOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBarrasPOSOperationCompleted(ByVal arg As Object)
            ' The handler raises GetBarrasPOSCompleted only when at least one handler is attached;
            ' the string result travels inside the event args.
            If (Not (Me.GetBarrasPOSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBarrasPOSCompleted(Me, New GetBarrasPOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCodBarrasByCodArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodBarrasByCodArticulo(ByVal CodArticulo As String) As System.Data.DataSet
            ' Returns the DataSet the service builds for CodArticulo; the proxy adds no filtering
            ' or validation of its own.
            Dim results() As Object = Me.Invoke("GetCodBarrasByCodArticulo", New Object() {CodArticulo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetCodBarrasByCodArticuloAsync(ByVal CodArticulo As String)
            ' Forwards with Nothing as userState.
            Me.GetCodBarrasByCodArticuloAsync(CodArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetCodBarrasByCodArticuloAsync(ByVal CodArticulo As String, ByVal userState As Object)
            ' Same lazy delegate caching as the other operations; the field belongs to
            ' GetCodBarrasByCodArticulo alone.
            If (Me.GetCodBarrasByCodArticuloOperationCompleted Is Nothing) Then
                Me.GetCodBarrasByCodArticuloOperationCompleted = AddressOf Me.OnGetCodBarrasByCodArticuloOperationCompleted
            End If
            ' CodArticulo is the only positional argument; the outcome reaches
            ' GetCodBarrasByCodArticuloCompleted subscribers.
            Me.InvokeAsync("GetCodBarrasByCodArticulo", New Object() {CodArticulo}, Me.GetCodBarrasByCodArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCodBarrasByCodArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCodBarrasByCodArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCodBarrasByCodArticuloCompleted(Me, New GetCodBarrasByCodArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteBarrasByCodArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteBarrasByCodArticulo(ByVal CodArticulo As String) As String
            ' The service reports the outcome of the delete as a String, and the proxy returns it
            ' uninterpreted; the caller decides which value means success.
            Dim results() As Object = Me.Invoke("DeleteBarrasByCodArticulo", New Object() {CodArticulo})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteBarrasByCodArticuloAsync(ByVal CodArticulo As String)
            ' Forwards with Nothing as userState; the delete starts at once and its outcome string
            ' comes back only through the completed event.
            Me.DeleteBarrasByCodArticuloAsync(CodArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteBarrasByCodArticuloAsync(ByVal CodArticulo As String, ByVal userState As Object)
            If (Me.DeleteBarrasByCodArticuloOperationCompleted Is Nothing) Then
                Me.DeleteBarrasByCodArticuloOperationCompleted = AddressOf Me.OnDeleteBarrasByCodArticuloOperationCompleted
            End If
            ' A delete sent this way cannot be undone by discarding the event; once the request is
            ' on the wire, ignoring the reply does not prevent the server-side change.
            Me.InvokeAsync("DeleteBarrasByCodArticulo", New Object() {CodArticulo}, Me.DeleteBarrasByCodArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteBarrasByCodArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteBarrasByCodArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteBarrasByCodArticuloCompleted(Me, New DeleteBarrasByCodArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateBarras", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateBarras(ByVal Datos As System.Data.DataSet) As String
            ' The whole DataSet is serialized into the request body, so the message size grows
            ' with the rows and tables it holds; the reply is a String passed back without
            ' interpretation.
            Dim results() As Object = Me.Invoke("CreateUpdateBarras", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateBarrasAsync(ByVal Datos As System.Data.DataSet)
            ' Forwards with Nothing as userState.
            Me.CreateUpdateBarrasAsync(Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateBarrasAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateUpdateBarrasOperationCompleted Is Nothing) Then
                Me.CreateUpdateBarrasOperationCompleted = AddressOf Me.OnCreateUpdateBarrasOperationCompleted
            End If
            ' The call returns before the exchange finishes, so Datos should be left unchanged
            ' until CreateUpdateBarrasCompleted fires.
            Me.InvokeAsync("CreateUpdateBarras", New Object() {Datos}, Me.CreateUpdateBarrasOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateBarrasOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateBarrasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateBarrasCompleted(Me, New CreateUpdateBarrasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetItemCodeByCodeBarPOS_SAP_Articulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetItemCodeByCodeBarPOS_SAP_Articulo(ByVal CodBarra As String) As System.Data.DataSet
            ' Looks up by one barcode string and returns the service's DataSet unchanged; the
            ' proxy does not turn an empty match into Nothing or an exception.
            Dim results() As Object = Me.Invoke("GetItemCodeByCodeBarPOS_SAP_Articulo", New Object() {CodBarra})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetItemCodeByCodeBarPOS_SAP_ArticuloAsync(ByVal CodBarra As String)
            ' Forwards with Nothing as userState.
            Me.GetItemCodeByCodeBarPOS_SAP_ArticuloAsync(CodBarra, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetItemCodeByCodeBarPOS_SAP_ArticuloAsync(ByVal CodBarra As String, ByVal userState As Object)
            If (Me.GetItemCodeByCodeBarPOS_SAP_ArticuloOperationCompleted Is Nothing) Then
                Me.GetItemCodeByCodeBarPOS_SAP_ArticuloOperationCompleted = AddressOf Me.OnGetItemCodeByCodeBarPOS_SAP_ArticuloOperationCompleted
            End If
            ' CodBarra is the sole argument; the result is delivered through
            ' GetItemCodeByCodeBarPOS_SAP_ArticuloCompleted.
            Me.InvokeAsync("GetItemCodeByCodeBarPOS_SAP_Articulo", New Object() {CodBarra}, Me.GetItemCodeByCodeBarPOS_SAP_ArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetItemCodeByCodeBarPOS_SAP_ArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetItemCodeByCodeBarPOS_SAP_ArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetItemCodeByCodeBarPOS_SAP_ArticuloCompleted(Me, New GetItemCodeByCodeBarPOS_SAP_ArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetBarrasAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBarrasAll() As System.Data.DataSet
            ' No arguments are sent and the entire reply is loaded into one DataSet. A large reply
            ' can make this blocking call exceed the Timeout property inherited from the base
            ' class, which surfaces as an exception.
            Dim results() As Object = Me.Invoke("GetBarrasAll", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBarrasAllAsync()
            ' Forwards with Nothing as userState.
            Me.GetBarrasAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBarrasAllAsync(ByVal userState As Object)
            If (Me.GetBarrasAllOperationCompleted Is Nothing) Then
                Me.GetBarrasAllOperationCompleted = AddressOf Me.OnGetBarrasAllOperationCompleted
            End If
            ' Empty argument array for the same reason as the blocking form; the cached delegate
            ' routes completion to the GetBarrasAll handler.
            Me.InvokeAsync("GetBarrasAll", New Object(-1) {}, Me.GetBarrasAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBarrasAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBarrasAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBarrasAllCompleted(Me, New GetBarrasAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/VerificarSerialUnico", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificarSerialUnico(ByVal Serial As String) As Boolean
            ' Serial is sent alone, and the reply is read as a Boolean.
            Dim results() As Object = Me.Invoke("VerificarSerialUnico", New Object() {Serial})
            ' CType unboxes the result, and under Visual Basic rules a Nothing element converts to
            ' False, so False alone does not separate a negative answer from an empty reply.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub VerificarSerialUnicoAsync(ByVal Serial As String)
            ' Forwards with Nothing as userState.
            Me.VerificarSerialUnicoAsync(Serial, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub VerificarSerialUnicoAsync(ByVal Serial As String, ByVal userState As Object)
            If (Me.VerificarSerialUnicoOperationCompleted Is Nothing) Then
                Me.VerificarSerialUnicoOperationCompleted = AddressOf Me.OnVerificarSerialUnicoOperationCompleted
            End If
            ' Serial is the only positional argument; the Boolean reply is delivered in
            ' VerificarSerialUnicoCompletedEventArgs.
            Me.InvokeAsync("VerificarSerialUnico", New Object() {Serial}, Me.VerificarSerialUnicoOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificarSerialUnicoOperationCompleted(ByVal arg As Object)
            If (Not (Me.VerificarSerialUnicoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerificarSerialUnicoCompleted(Me, New VerificarSerialUnicoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDisponiblidaSerial_Articulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDisponiblidaSerial_Articulo(ByVal CodArticulo As String, ByVal Serial As String) As System.Data.DataSet
            ' The array holds CodArticulo first and then Serial. Both are strings, so a swapped
            ' order would still compile, but the service would read each value in the other's
            ' place.
            Dim results() As Object = Me.Invoke("GetDisponiblidaSerial_Articulo", New Object() {CodArticulo, Serial})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetDisponiblidaSerial_ArticuloAsync(ByVal CodArticulo As String, ByVal Serial As String)
            ' Forwards with Nothing as userState, keeping the CodArticulo, Serial order.
            Me.GetDisponiblidaSerial_ArticuloAsync(CodArticulo, Serial, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetDisponiblidaSerial_ArticuloAsync(ByVal CodArticulo As String, ByVal Serial As String, ByVal userState As Object)
            If (Me.GetDisponiblidaSerial_ArticuloOperationCompleted Is Nothing) Then
                Me.GetDisponiblidaSerial_ArticuloOperationCompleted = AddressOf Me.OnGetDisponiblidaSerial_ArticuloOperationCompleted
            End If
            ' The argument order must match the blocking form above, since both describe the same
            ' operation to the base class.
            Me.InvokeAsync("GetDisponiblidaSerial_Articulo", New Object() {CodArticulo, Serial}, Me.GetDisponiblidaSerial_ArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetDisponiblidaSerial_ArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDisponiblidaSerial_ArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDisponiblidaSerial_ArticuloCompleted(Me, New GetDisponiblidaSerial_ArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticulo(ByVal CodArticulo As String, ByVal CodAlmacen As String) As System.Data.DataSet
            ' CodArticulo precedes CodAlmacen. Both are strings, so the compiler will not catch an
            ' accidental swap.
            Dim results() As Object = Me.Invoke("GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticulo", New Object() {CodArticulo, CodAlmacen})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloAsync(ByVal CodArticulo As String, ByVal CodAlmacen As String)
            ' Forwards with Nothing as userState.
            Me.GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloAsync(CodArticulo, CodAlmacen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloAsync(ByVal CodArticulo As String, ByVal CodAlmacen As String, ByVal userState As Object)
            If (Me.GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloOperationCompleted Is Nothing) Then
                Me.GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloOperationCompleted = AddressOf Me.OnGetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloOperationCompleted
            End If
            ' Same positional order as the blocking form; the DataSet arrives through
            ' GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloCompleted.
            Me.InvokeAsync("GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticulo", New Object() {CodArticulo, CodAlmacen}, Me.GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloCompleted(Me, New GetListaSerialeIMEI_Disponibles_MultiSelectorByCodArticuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateIMEIDisponible", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateIMEIDisponible(ByVal CodArticulo As String, ByVal Almacen As String, ByVal IMEI As String, ByVal Disponible As Boolean) As Boolean
            ' Four values go out in the order CodArticulo, Almacen, IMEI, Disponible, with the
            ' Boolean boxed into the array. IsImeiExists places the IMEI before Almacen instead,
            ' so copying argument lists between the two operations is error-prone.
            Dim results() As Object = Me.Invoke("UpdateIMEIDisponible", New Object() {CodArticulo, Almacen, IMEI, Disponible})
            ' As with the other Boolean results, a Nothing element becomes False after CType.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub UpdateIMEIDisponibleAsync(ByVal CodArticulo As String, ByVal Almacen As String, ByVal IMEI As String, ByVal Disponible As Boolean)
            ' Forwards all four values unchanged with Nothing as userState.
            Me.UpdateIMEIDisponibleAsync(CodArticulo, Almacen, IMEI, Disponible, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub UpdateIMEIDisponibleAsync(ByVal CodArticulo As String, ByVal Almacen As String, ByVal IMEI As String, ByVal Disponible As Boolean, ByVal userState As Object)
            If (Me.UpdateIMEIDisponibleOperationCompleted Is Nothing) Then
                Me.UpdateIMEIDisponibleOperationCompleted = AddressOf Me.OnUpdateIMEIDisponibleOperationCompleted
            End If
            ' Uses the same four-value order as the blocking form, and the result comes back as a
            ' Boolean inside UpdateIMEIDisponibleCompletedEventArgs.
            Me.InvokeAsync("UpdateIMEIDisponible", New Object() {CodArticulo, Almacen, IMEI, Disponible}, Me.UpdateIMEIDisponibleOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateIMEIDisponibleOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateIMEIDisponibleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateIMEIDisponibleCompleted(Me, New UpdateIMEIDisponibleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CheckIMEI_Disponible", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckIMEI_Disponible(ByVal IMEI As String) As Boolean
            ' IMEI is the only argument; the reply is read as a Boolean.
            Dim results() As Object = Me.Invoke("CheckIMEI_Disponible", New Object() {IMEI})
            ' A Nothing result converts to False here, which callers cannot tell apart from a real
            ' False answer.
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckIMEI_DisponibleAsync(ByVal IMEI As String)
            ' Forwards with Nothing as userState.
            Me.CheckIMEI_DisponibleAsync(IMEI, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckIMEI_DisponibleAsync(ByVal IMEI As String, ByVal userState As Object)
            If (Me.CheckIMEI_DisponibleOperationCompleted Is Nothing) Then
                Me.CheckIMEI_DisponibleOperationCompleted = AddressOf Me.OnCheckIMEI_DisponibleOperationCompleted
            End If
            ' IMEI alone is sent; CheckIMEI_DisponibleCompleted subscribers receive the Boolean.
            Me.InvokeAsync("CheckIMEI_Disponible", New Object() {IMEI}, Me.CheckIMEI_DisponibleOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckIMEI_DisponibleOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckIMEI_DisponibleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckIMEI_DisponibleCompleted(Me, New CheckIMEI_DisponibleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/IsImeiExists", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IsImeiExists(ByVal CodArticulo As String, ByVal Imei As String, ByVal Almacen As String) As Boolean
            ' The order is CodArticulo, Imei, Almacen, which differs from UpdateIMEIDisponible.
            ' All three are strings, so a misordered call compiles and sends wrong values.
            Dim results() As Object = Me.Invoke("IsImeiExists", New Object() {CodArticulo, Imei, Almacen})
            Return CType(results(0),Boolean)
        End Function
        
        '''<remarks/>
        Public Overloads Sub IsImeiExistsAsync(ByVal CodArticulo As String, ByVal Imei As String, ByVal Almacen As String)
            ' Forwards the three strings in the same order with Nothing as userState.
            Me.IsImeiExistsAsync(CodArticulo, Imei, Almacen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub IsImeiExistsAsync(ByVal CodArticulo As String, ByVal Imei As String, ByVal Almacen As String, ByVal userState As Object)
            If (Me.IsImeiExistsOperationCompleted Is Nothing) Then
                Me.IsImeiExistsOperationCompleted = AddressOf Me.OnIsImeiExistsOperationCompleted
            End If
            ' This array must keep the CodArticulo, Imei, Almacen order of the blocking form.
            Me.InvokeAsync("IsImeiExists", New Object() {CodArticulo, Imei, Almacen}, Me.IsImeiExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnIsImeiExistsOperationCompleted(ByVal arg As Object)
            If (Not (Me.IsImeiExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IsImeiExistsCompleted(Me, New IsImeiExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Buscar_IMEISerial_Articulo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Buscar_IMEISerial_Articulo(ByVal CodArticulo As String, ByVal IMEI As String) As System.Data.DataSet
            ' Two strings are sent, CodArticulo then IMEI, and the DataSet in the first result
            ' slot is returned as is.
            Dim results() As Object = Me.Invoke("Buscar_IMEISerial_Articulo", New Object() {CodArticulo, IMEI})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub Buscar_IMEISerial_ArticuloAsync(ByVal CodArticulo As String, ByVal IMEI As String)
            ' Forwards with Nothing as userState to the overload that accepts one, as the other
            ' operations' state-less overloads do.
            Me.Buscar_IMEISerial_ArticuloAsync(CodArticulo, IMEI, Nothing)
        End Sub
        
    End Class
    
End Namespace
