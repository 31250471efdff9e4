' Wraps a SOAP web service as a client proxy, with every remote operation exposed in a synchronous
' and an asynchronous form. The synchronous function hands the operation name and a positional
' argument array to the inherited Invoke and casts the first returned value. The asynchronous
' overloads store one completion delegate per operation, created on first use, and pass it to
' InvokeAsync. That delegate later converts the InvokeCompletedEventArgs into an
' operation-specific args object and raises the matching event. To receive an asynchronous result,
' a caller must subscribe to the event before starting the call.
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
        ''' Completion callback for the debit-update operation. The cast below assumes arg is the
        ''' InvokeCompletedEventArgs that InvokeAsync passes to its callback, so this method should
        ''' only be reached through that delegate.
        ''' </summary>
        Private Sub OnUpdateDebitoWalletOperationCompleted(ByVal arg As Object)
            ' UpdateDebitoWalletCompletedEvent is the hidden delegate field VB generates for the
            ' UpdateDebitoWalletCompleted event. With no subscribers it is Nothing, and the
            ' outcome, including any error, is discarded without notice.
            If (Not (Me.UpdateDebitoWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed args. A failed
                ' asynchronous call lands here with Error set instead of throwing, so handlers
                ' have to look at Error before reading the result.
                RaiseEvent UpdateDebitoWalletCompleted(Me, New UpdateDebitoWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped binding. The request body is one element named after the
        ''' operation in the request namespace, with one child element per parameter, and the first
        ''' attribute argument is sent as the SOAPAction header. Changing any of these stops the
        ''' request from matching the server's contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateEstatusWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateEstatusWallet(ByVal CodWallet As String, ByVal Bloqueado As Boolean) As String
            ' Invoke blocks the calling thread until the reply arrives, and a SOAP fault surfaces
            ' here as a thrown SoapException. Arguments are positional, so the array must follow
            ' the parameter order the service declares: wallet code first, then the Boolean flag.
            Dim results() As Object = Me.Invoke("UpdateEstatusWallet", New Object() {CodWallet, Bloqueado})
            ' results holds the deserialized reply values with the return value at index 0. The
            ' String the service returns is passed back untouched, and the proxy does not
            ' interpret it as success or failure.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Every call made through this overload therefore completes
        ''' with the same state, and handlers cannot tell overlapping requests apart.
        ''' </summary>
        Public Overloads Sub UpdateEstatusWalletAsync(ByVal CodWallet As String, ByVal Bloqueado As Boolean)
            Me.UpdateEstatusWalletAsync(CodWallet, Bloqueado, Nothing)
        End Sub
        
        Public Overloads Sub UpdateEstatusWalletAsync(ByVal CodWallet As String, ByVal Bloqueado As Boolean, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and kept in this field, so
            ' all later calls to this operation reuse the same callback instance.
            If (Me.UpdateEstatusWalletOperationCompleted Is Nothing) Then
                Me.UpdateEstatusWalletOperationCompleted = AddressOf Me.OnUpdateEstatusWalletOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or a failure arrives, the stored
            ' delegate runs on the synchronization context that was current at this call (the UI
            ' thread in a Windows Forms app). userState travels unchanged to the event and is also
            ' the key CancelAsync accepts.
            Me.InvokeAsync("UpdateEstatusWallet", New Object() {CodWallet, Bloqueado}, Me.UpdateEstatusWalletOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the lock-status update. It raises UpdateEstatusWalletCompleted
        ''' only when that event has at least one handler.
        ''' </summary>
        Private Sub OnUpdateEstatusWalletOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateEstatusWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the raw Results array, so a handler reads the String reply
                ' through them instead of indexing Results itself.
                RaiseEvent UpdateEstatusWalletCompleted(Me, New UpdateEstatusWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Existence check with a Boolean reply. It uses the same wrapped-literal binding, so the
        ''' parameter names CodCliente and Moneda are also the XML element names on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetWalletVerificaTipoMonedaExists", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWalletVerificaTipoMonedaExists(ByVal CodCliente As String, ByVal Moneda As String) As Boolean
            ' The customer code goes first and the currency second. Swapping them still compiles,
            ' because both are String, but it sends the wrong values.
            Dim results() As Object = Me.Invoke("GetWalletVerificaTipoMonedaExists", New Object() {CodCliente, Moneda})
            ' CType unboxes the reply. A Nothing here would convert to False in VB rather than
            ' raise an error, which reads the same as a negative answer.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Overload without state. It forwards Nothing as userState, so the event args carry no
        ''' caller context.
        ''' </summary>
        Public Overloads Sub GetWalletVerificaTipoMonedaExistsAsync(ByVal CodCliente As String, ByVal Moneda As String)
            Me.GetWalletVerificaTipoMonedaExistsAsync(CodCliente, Moneda, Nothing)
        End Sub
        
        Public Overloads Sub GetWalletVerificaTipoMonedaExistsAsync(ByVal CodCliente As String, ByVal Moneda As String, ByVal userState As Object)
            ' Same lazy creation as the other operations. The field is shared by every
            ' asynchronous existence check made on this proxy instance.
            If (Me.GetWalletVerificaTipoMonedaExistsOperationCompleted Is Nothing) Then
                Me.GetWalletVerificaTipoMonedaExistsOperationCompleted = AddressOf Me.OnGetWalletVerificaTipoMonedaExistsOperationCompleted
            End If
            ' The argument order matches the synchronous version. Any change to the signature has
            ' to be applied to both, or the two paths send different requests.
            Me.InvokeAsync("GetWalletVerificaTipoMonedaExists", New Object() {CodCliente, Moneda}, Me.GetWalletVerificaTipoMonedaExistsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWalletVerificaTipoMonedaExistsOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the Boolean reply and any error are dropped.
            If (Not (Me.GetWalletVerificaTipoMonedaExistsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWalletVerificaTipoMonedaExistsCompleted(Me, New GetWalletVerificaTipoMonedaExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Bloqueado is a String here, while UpdateEstatusWallet takes a Boolean flag. It is
        ''' serialized as text, so callers must pass exactly the text form the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetWalletPlantillaExportacion", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetWalletPlantillaExportacion(ByVal GrpWallet As String, ByVal Moneda As String, ByVal Bloqueado As String) As System.Data.DataSet
            ' Three positional arguments in this order: group, currency, lock filter.
            Dim results() As Object = Me.Invoke("GetWalletPlantillaExportacion", New Object() {GrpWallet, Moneda, Bloqueado})
            ' A DataSet travels as XML along with its schema, so the tables and columns the caller
            ' gets are defined by the service reply, not by this proxy.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetWalletPlantillaExportacionAsync(ByVal GrpWallet As String, ByVal Moneda As String, ByVal Bloqueado As String)
            ' Forwards Nothing as userState to the four-argument overload.
            Me.GetWalletPlantillaExportacionAsync(GrpWallet, Moneda, Bloqueado, Nothing)
        End Sub
        
        Public Overloads Sub GetWalletPlantillaExportacionAsync(ByVal GrpWallet As String, ByVal Moneda As String, ByVal Bloqueado As String, ByVal userState As Object)
            If (Me.GetWalletPlantillaExportacionOperationCompleted Is Nothing) Then
                ' Stores the export-template callback once. Later calls reuse it.
                Me.GetWalletPlantillaExportacionOperationCompleted = AddressOf Me.OnGetWalletPlantillaExportacionOperationCompleted
            End If
            ' A large DataSet reply is deserialized before the callback runs, and only then is the
            ' event raised.
            Me.InvokeAsync("GetWalletPlantillaExportacion", New Object() {GrpWallet, Moneda, Bloqueado}, Me.GetWalletPlantillaExportacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetWalletPlantillaExportacionOperationCompleted(ByVal arg As Object)
            ' Raises GetWalletPlantillaExportacionCompleted only when someone is listening.
            If (Not (Me.GetWalletPlantillaExportacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetWalletPlantillaExportacionCompleted(Me, New GetWalletPlantillaExportacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless query. The wrapped request element is sent with no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGrupoWalletAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoWalletAll() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array (upper bound -1). Invoke still needs an
            ' array, even when the operation takes no parameters.
            Dim results() As Object = Me.Invoke("GetGrupoWalletAll", New Object(-1) {})
            ' The DataSet reply is cast directly. If the reply carried a different type, the cast
            ' would fail with an InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetGrupoWalletAllAsync()
            ' Overload without state, forwarding Nothing.
            Me.GetGrupoWalletAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoWalletAllAsync(ByVal userState As Object)
            If (Me.GetGrupoWalletAllOperationCompleted Is Nothing) Then
                Me.GetGrupoWalletAllOperationCompleted = AddressOf Me.OnGetGrupoWalletAllOperationCompleted
            End If
            ' Passes the same empty argument array as the synchronous path, then returns
            ' immediately.
            Me.InvokeAsync("GetGrupoWalletAll", New Object(-1) {}, Me.GetGrupoWalletAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoWalletAllOperationCompleted(ByVal arg As Object)
            ' The completion path for the list-all query follows the same null-handler guard as
            ' the other operations.
            If (Not (Me.GetGrupoWalletAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGrupoWalletAllCompleted(Me, New GetGrupoWalletAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter is named usuario in lower case, and in a wrapped literal request that name
        ''' is the XML element name. XML names are case-sensitive, so renaming it changes the wire
        ''' contract.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGrupoWalletByUsuario", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoWalletByUsuario(ByVal usuario As String) As System.Data.DataSet
            ' Single-element argument array holding the user identifier.
            Dim results() As Object = Me.Invoke("GetGrupoWalletByUsuario", New Object() {usuario})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetGrupoWalletByUsuarioAsync(ByVal usuario As String)
            ' Forwards Nothing as userState.
            Me.GetGrupoWalletByUsuarioAsync(usuario, Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoWalletByUsuarioAsync(ByVal usuario As String, ByVal userState As Object)
            If (Me.GetGrupoWalletByUsuarioOperationCompleted Is Nothing) Then
                ' Lazily binds OnGetGrupoWalletByUsuarioOperationCompleted as the callback for
                ' every later asynchronous call to this operation.
                Me.GetGrupoWalletByUsuarioOperationCompleted = AddressOf Me.OnGetGrupoWalletByUsuarioOperationCompleted
            End If
            ' The reply DataSet reaches handlers through GetGrupoWalletByUsuarioCompleted, not as
            ' a return value.
            Me.InvokeAsync("GetGrupoWalletByUsuario", New Object() {usuario}, Me.GetGrupoWalletByUsuarioOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoWalletByUsuarioOperationCompleted(ByVal arg As Object)
            ' When nothing is subscribed, the DataSet that was fetched is thrown away.
            If (Not (Me.GetGrupoWalletByUsuarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGrupoWalletByUsuarioCompleted(Me, New GetGrupoWalletByUsuarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup by group code that returns a DataSet. An unknown code is handled however the
        ''' service decides, since the proxy only deserializes the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGrupoWalletByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoWalletByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' Codigo is the only argument, at position 0.
            Dim results() As Object = Me.Invoke("GetGrupoWalletByCodigo", New Object() {Codigo})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetGrupoWalletByCodigoAsync(ByVal Codigo As String)
            ' Forwards Nothing as userState.
            Me.GetGrupoWalletByCodigoAsync(Codigo, Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoWalletByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetGrupoWalletByCodigoOperationCompleted Is Nothing) Then
                ' Creates the callback delegate on the first call only.
                Me.GetGrupoWalletByCodigoOperationCompleted = AddressOf Me.OnGetGrupoWalletByCodigoOperationCompleted
            End If
            ' userState can be used to match this reply to its request when several lookups
            ' overlap.
            Me.InvokeAsync("GetGrupoWalletByCodigo", New Object() {Codigo}, Me.GetGrupoWalletByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoWalletByCodigoOperationCompleted(ByVal arg As Object)
            ' Guard against a missing handler, as in the other callbacks.
            If (Not (Me.GetGrupoWalletByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGrupoWalletByCodigoCompleted(Me, New GetGrupoWalletByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Boolean query on a group code, with the same binding settings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGrupoWalletAsignado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGrupoWalletAsignado(ByVal Codigo As String) As Boolean
            ' Codigo is the only argument.
            Dim results() As Object = Me.Invoke("GetGrupoWalletAsignado", New Object() {Codigo})
            ' Unboxes the Boolean reply. As with the other Boolean operations, a Nothing would
            ' convert to False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetGrupoWalletAsignadoAsync(ByVal Codigo As String)
            ' Forwards Nothing as userState.
            Me.GetGrupoWalletAsignadoAsync(Codigo, Nothing)
        End Sub
        
        Public Overloads Sub GetGrupoWalletAsignadoAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.GetGrupoWalletAsignadoOperationCompleted Is Nothing) Then
                ' Lazily stores the assignment-check callback.
                Me.GetGrupoWalletAsignadoOperationCompleted = AddressOf Me.OnGetGrupoWalletAsignadoOperationCompleted
            End If
            ' Fire-and-return. The result only ever arrives through
            ' GetGrupoWalletAsignadoCompleted.
            Me.InvokeAsync("GetGrupoWalletAsignado", New Object() {Codigo}, Me.GetGrupoWalletAsignadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetGrupoWalletAsignadoOperationCompleted(ByVal arg As Object)
            ' Raises the event only if it has handlers.
            If (Not (Me.GetGrupoWalletAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGrupoWalletAsignadoCompleted(Me, New GetGrupoWalletAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five-parameter write operation. Saldo is a Decimal, serialized as xs:decimal, so the
        ''' amount is sent as exact decimal text rather than a binary floating-point value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateGrupoWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateGrupoWallet(ByVal Codigo As String, ByVal Nombre As String, ByVal Moneda As String, ByVal Saldo As Decimal, ByVal IdUsuario As String) As String
            ' The order is Codigo, Nombre, Moneda, Saldo, IdUsuario. The three String parameters
            ' can be swapped by mistake without any compiler error.
            Dim results() As Object = Me.Invoke("CreateUpdateGrupoWallet", New Object() {Codigo, Nombre, Moneda, Saldo, IdUsuario})
            ' Returns the service's reply text unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateUpdateGrupoWalletAsync(ByVal Codigo As String, ByVal Nombre As String, ByVal Moneda As String, ByVal Saldo As Decimal, ByVal IdUsuario As String)
            ' Forwards all five values plus Nothing as userState.
            Me.CreateUpdateGrupoWalletAsync(Codigo, Nombre, Moneda, Saldo, IdUsuario, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdateGrupoWalletAsync(ByVal Codigo As String, ByVal Nombre As String, ByVal Moneda As String, ByVal Saldo As Decimal, ByVal IdUsuario As String, ByVal userState As Object)
            If (Me.CreateUpdateGrupoWalletOperationCompleted Is Nothing) Then
                ' Stores the create/update callback once per proxy instance.
                Me.CreateUpdateGrupoWalletOperationCompleted = AddressOf Me.OnCreateUpdateGrupoWalletOperationCompleted
            End If
            ' Builds the same five-element array as the synchronous version. Keep the two in step
            ' when editing.
            Me.InvokeAsync("CreateUpdateGrupoWallet", New Object() {Codigo, Nombre, Moneda, Saldo, IdUsuario}, Me.CreateUpdateGrupoWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateGrupoWalletOperationCompleted(ByVal arg As Object)
            ' If nobody subscribed, the reply text and any error are lost.
            If (Not (Me.CreateUpdateGrupoWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateGrupoWalletCompleted(Me, New CreateUpdateGrupoWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Delete by group code. It returns the service's reply String, and failures other than
        ''' SOAP faults are reported only through that text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteGrupoWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteGrupoWallet(ByVal Codigo As String) As String
            ' Single argument, the group code.
            Dim results() As Object = Me.Invoke("DeleteGrupoWallet", New Object() {Codigo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteGrupoWalletAsync(ByVal Codigo As String)
            ' Forwards Nothing as userState.
            Me.DeleteGrupoWalletAsync(Codigo, Nothing)
        End Sub
        
        Public Overloads Sub DeleteGrupoWalletAsync(ByVal Codigo As String, ByVal userState As Object)
            If (Me.DeleteGrupoWalletOperationCompleted Is Nothing) Then
                ' Lazily creates the delete callback.
                Me.DeleteGrupoWalletOperationCompleted = AddressOf Me.OnDeleteGrupoWalletOperationCompleted
            End If
            ' Starts the delete without blocking. The reply is delivered through
            ' DeleteGrupoWalletCompleted.
            Me.InvokeAsync("DeleteGrupoWallet", New Object() {Codigo}, Me.DeleteGrupoWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteGrupoWalletOperationCompleted(ByVal arg As Object)
            ' Raises the event only when at least one handler is attached.
            If (Not (Me.DeleteGrupoWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteGrupoWalletCompleted(Me, New DeleteGrupoWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a group, a Decimal amount, a comment and a user id. The amount is sent as exact
        ''' xs:decimal text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertRecargaGrupoWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertRecargaGrupoWallet(ByVal GrpWallet As String, ByVal Monto As Decimal, ByVal Comentario As String, ByVal IdUsuario As String) As String
            ' Positional array in the order group, amount, comment, user.
            Dim results() As Object = Me.Invoke("InsertRecargaGrupoWallet", New Object() {GrpWallet, Monto, Comentario, IdUsuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertRecargaGrupoWalletAsync(ByVal GrpWallet As String, ByVal Monto As Decimal, ByVal Comentario As String, ByVal IdUsuario As String)
            ' Forwards Nothing as userState.
            Me.InsertRecargaGrupoWalletAsync(GrpWallet, Monto, Comentario, IdUsuario, Nothing)
        End Sub
        
        Public Overloads Sub InsertRecargaGrupoWalletAsync(ByVal GrpWallet As String, ByVal Monto As Decimal, ByVal Comentario As String, ByVal IdUsuario As String, ByVal userState As Object)
            If (Me.InsertRecargaGrupoWalletOperationCompleted Is Nothing) Then
                ' Stores the callback on first use.
                Me.InsertRecargaGrupoWalletOperationCompleted = AddressOf Me.OnInsertRecargaGrupoWalletOperationCompleted
            End If
            ' The argument array must stay identical to the synchronous call.
            Me.InvokeAsync("InsertRecargaGrupoWallet", New Object() {GrpWallet, Monto, Comentario, IdUsuario}, Me.InsertRecargaGrupoWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertRecargaGrupoWalletOperationCompleted(ByVal arg As Object)
            ' Drops the reply if nothing is subscribed.
            If (Not (Me.InsertRecargaGrupoWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertRecargaGrupoWalletCompleted(Me, New InsertRecargaGrupoWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Has exactly the same parameter list as InsertRecargaGrupoWallet, so only the operation
        ''' name string and the SOAPAction tell the two requests apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertDebitoGrupoWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertDebitoGrupoWallet(ByVal GrpWallet As String, ByVal Monto As Decimal, ByVal Comentario As String, ByVal IdUsuario As String) As String
            ' The name passed to Invoke selects the operation on the server. Mixing it up with the
            ' recharge name would still compile.
            Dim results() As Object = Me.Invoke("InsertDebitoGrupoWallet", New Object() {GrpWallet, Monto, Comentario, IdUsuario})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertDebitoGrupoWalletAsync(ByVal GrpWallet As String, ByVal Monto As Decimal, ByVal Comentario As String, ByVal IdUsuario As String)
            ' Forwards Nothing as userState.
            Me.InsertDebitoGrupoWalletAsync(GrpWallet, Monto, Comentario, IdUsuario, Nothing)
        End Sub
        
        Public Overloads Sub InsertDebitoGrupoWalletAsync(ByVal GrpWallet As String, ByVal Monto As Decimal, ByVal Comentario As String, ByVal IdUsuario As String, ByVal userState As Object)
            If (Me.InsertDebitoGrupoWalletOperationCompleted Is Nothing) Then
                ' Lazily binds the debit callback.
                Me.InsertDebitoGrupoWalletOperationCompleted = AddressOf Me.OnInsertDebitoGrupoWalletOperationCompleted
            End If
            ' Starts the request and returns at once.
            Me.InvokeAsync("InsertDebitoGrupoWallet", New Object() {GrpWallet, Monto, Comentario, IdUsuario}, Me.InsertDebitoGrupoWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertDebitoGrupoWalletOperationCompleted(ByVal arg As Object)
            ' Raises the event only if there are handlers.
            If (Not (Me.InsertDebitoGrupoWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertDebitoGrupoWalletCompleted(Me, New InsertDebitoGrupoWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sets a user's access to a wallet group. Acceso is a Boolean and is sent as an XML
        ''' boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GuardarAccesoWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GuardarAccesoWallet(ByVal Usuario As String, ByVal GrpWallet As String, ByVal Acceso As Boolean) As String
            ' The order is user, group, access flag.
            Dim results() As Object = Me.Invoke("GuardarAccesoWallet", New Object() {Usuario, GrpWallet, Acceso})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GuardarAccesoWalletAsync(ByVal Usuario As String, ByVal GrpWallet As String, ByVal Acceso As Boolean)
            ' Forwards Nothing as userState.
            Me.GuardarAccesoWalletAsync(Usuario, GrpWallet, Acceso, Nothing)
        End Sub
        
        Public Overloads Sub GuardarAccesoWalletAsync(ByVal Usuario As String, ByVal GrpWallet As String, ByVal Acceso As Boolean, ByVal userState As Object)
            If (Me.GuardarAccesoWalletOperationCompleted Is Nothing) Then
                ' Creates the access-save callback once.
                Me.GuardarAccesoWalletOperationCompleted = AddressOf Me.OnGuardarAccesoWalletOperationCompleted
            End If
            ' The reply String arrives through GuardarAccesoWalletCompleted.
            Me.InvokeAsync("GuardarAccesoWallet", New Object() {Usuario, GrpWallet, Acceso}, Me.GuardarAccesoWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnGuardarAccesoWalletOperationCompleted(ByVal arg As Object)
            ' Guard against having no subscribers.
            If (Not (Me.GuardarAccesoWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GuardarAccesoWalletCompleted(Me, New GuardarAccesoWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet of access rows for one user, with a layout defined by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAccesosUsuarioWallet", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAccesosUsuarioWallet(ByVal Usuario As String) As System.Data.DataSet
            ' Single argument, the user identifier.
            Dim results() As Object = Me.Invoke("GetAccesosUsuarioWallet", New Object() {Usuario})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetAccesosUsuarioWalletAsync(ByVal Usuario As String)
            ' Forwards Nothing as userState.
            Me.GetAccesosUsuarioWalletAsync(Usuario, Nothing)
        End Sub
        
        Public Overloads Sub GetAccesosUsuarioWalletAsync(ByVal Usuario As String, ByVal userState As Object)
            If (Me.GetAccesosUsuarioWalletOperationCompleted Is Nothing) Then
                ' Stores the callback the first time.
                Me.GetAccesosUsuarioWalletOperationCompleted = AddressOf Me.OnGetAccesosUsuarioWalletOperationCompleted
            End If
            ' Non-blocking. The DataSet is delivered later through the event.
            Me.InvokeAsync("GetAccesosUsuarioWallet", New Object() {Usuario}, Me.GetAccesosUsuarioWalletOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAccesosUsuarioWalletOperationCompleted(ByVal arg As Object)
            ' If no one is subscribed, the fetched DataSet is discarded.
            If (Not (Me.GetAccesosUsuarioWalletCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAccesosUsuarioWalletCompleted(Me, New GetAccesosUsuarioWalletCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation returning a String. The proxy only relays whatever the server
        ''' sends and does no numbering of its own.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextCampaniaDonacionNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextCampaniaDonacionNumber() As String
            ' Zero-length argument array, as required for an operation with no parameters.
            Dim results() As Object = Me.Invoke("GetNextCampaniaDonacionNumber", New Object(-1) {})
            ' The value comes straight from the reply. Two calls return whatever the server
            ' produces for each request.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNextCampaniaDonacionNumberAsync()
            ' Forwards Nothing as userState.
            Me.GetNextCampaniaDonacionNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextCampaniaDonacionNumberAsync(ByVal userState As Object)
            If (Me.GetNextCampaniaDonacionNumberOperationCompleted Is Nothing) Then
                ' Lazily creates the callback for this operation.
                Me.GetNextCampaniaDonacionNumberOperationCompleted = AddressOf Me.OnGetNextCampaniaDonacionNumberOperationCompleted
            End If
            ' Sends the empty argument array asynchronously.
            Me.InvokeAsync("GetNextCampaniaDonacionNumber", New Object(-1) {}, Me.GetNextCampaniaDonacionNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextCampaniaDonacionNumberOperationCompleted(ByVal arg As Object)
            ' Raises the event only when handlers exist.
            If (Not (Me.GetNextCampaniaDonacionNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNextCampaniaDonacionNumberCompleted(Me, New GetNextCampaniaDonacionNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless query returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCampaniasDonacionesAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCampaniasDonacionesAll() As System.Data.DataSet
            ' Uses the same empty array idiom as the other operations without parameters.
            Dim results() As Object = Me.Invoke("GetCampaniasDonacionesAll", New Object(-1) {})
            ' Casts the reply to DataSet. A reply of another type would make this cast throw.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCampaniasDonacionesAllAsync()
            ' Forwards Nothing as userState.
            Me.GetCampaniasDonacionesAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCampaniasDonacionesAllAsync(ByVal userState As Object)
            If (Me.GetCampaniasDonacionesAllOperationCompleted Is Nothing) Then
                ' The callback is created once and then reused.
                Me.GetCampaniasDonacionesAllOperationCompleted = AddressOf Me.OnGetCampaniasDonacionesAllOperationCompleted
            End If
            ' Starts the request without blocking. The result is delivered later through the
            ' callback stored in the field above.
            Me.InvokeAsync("GetCampaniasDonacionesAll", New Object(-1) {}, Me.GetCampaniasDonacionesAllOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
