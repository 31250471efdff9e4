' Calls a remote SOAP web service whose operations either fetch data as a DataSet or send a
' DataSet and get back a String reply. Each operation has up to three entry points: a blocking
' method that calls Invoke and casts the first result, an Async overload pair that starts
' InvokeAsync, and a private completion handler that raises the matching Completed event. For each
' operation, a completion delegate field and an event backing field carry state between the Async
' starter and its handler. A handler must be attached to the Completed event before the Async call
' starts, or the outcome is dropped. With Option Strict Off, implicit narrowing conversions
' compile, but the results here are still cast explicitly with CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K8
    
    Partial Public Class P2K8WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the parameterless ProfitGetPrecios2K8 operation without blocking the caller.
        ''' userState is returned untouched in the completed event's args, so a caller running
        ''' several requests at once can tell which reply belongs to which request.
        ''' </summary>
        Public Overloads Sub ProfitGetPrecios2K8Async(ByVal userState As Object)
            ' The completion delegate is created on the first call and stored in the field, so
            ' every later async call of this operation reuses that one delegate instance instead
            ' of allocating a new one.
            If (Me.ProfitGetPrecios2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetPrecios2K8OperationCompleted = AddressOf Me.OnProfitGetPrecios2K8OperationCompleted
            End If
            ' New Object(-1) {} has an upper bound of -1, which means zero elements, because this
            ' operation takes no arguments. The name string must match a method of this class that
            ' carries the SOAP attribute, because the base class reads that method's metadata to
            ' build the request.
            Me.InvokeAsync("ProfitGetPrecios2K8", New Object(-1) {}, Me.ProfitGetPrecios2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the base class finishes the request. arg is typed Object only to fit the
        ''' callback delegate's signature.
        ''' </summary>
        Private Sub OnProfitGetPrecios2K8OperationCompleted(ByVal arg As Object)
            ' ProfitGetPrecios2K8CompletedEvent is the hidden backing field Visual Basic creates
            ' for the event. It is Nothing while no handler is subscribed, and in that case the
            ' result and any error are discarded without notice.
            If (Not (Me.ProfitGetPrecios2K8CompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so this
                ' narrowing cast matches what the base class supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw results array, the error, the cancel flag and the user state all move
                ' into the operation-specific args type. A failed call therefore shows up in Error
                ' on the event instead of being thrown here.
                RaiseEvent ProfitGetPrecios2K8Completed(Me, New ProfitGetPrecios2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute fixes the SOAP action and the request and response namespaces. With
        ''' Literal use and Wrapped style, the arguments travel inside one element named after the
        ''' operation, with one child element per parameter named exactly like the parameter.
        ''' Renaming DiasAnteriores would therefore change the XML on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetPrecios2K8Transaccional", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetPrecios2K8Transaccional(ByVal DiasAnteriores As Integer) As System.Data.DataSet
            ' Invoke blocks the calling thread until the reply arrives. It throws on a SOAP fault
            ' or a transport failure. The Integer is boxed into a one-element argument array.
            Dim results() As Object = Me.Invoke("ProfitGetPrecios2K8Transaccional", New Object() {DiasAnteriores})
            ' results(0) holds the operation's single return value. If the reply carries no
            ' DataSet, CType yields Nothing, so callers should test for Nothing before reading
            ' tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Shorthand overload that passes Nothing as userState. It suits callers that never have
        ''' more than one of these requests pending at a time.
        ''' </summary>
        Public Overloads Sub ProfitGetPrecios2K8TransaccionalAsync(ByVal DiasAnteriores As Integer)
            Me.ProfitGetPrecios2K8TransaccionalAsync(DiasAnteriores, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same delegate-caching pattern as the other Async starters. This starter fills the
        ''' argument array instead of sending an empty one.
        ''' </summary>
        Public Overloads Sub ProfitGetPrecios2K8TransaccionalAsync(ByVal DiasAnteriores As Integer, ByVal userState As Object)
            If (Me.ProfitGetPrecios2K8TransaccionalOperationCompleted Is Nothing) Then
                Me.ProfitGetPrecios2K8TransaccionalOperationCompleted = AddressOf Me.OnProfitGetPrecios2K8TransaccionalOperationCompleted
            End If
            ' The values in the array must follow the order of the synchronous method's
            ' parameters, because the base class serializes them by position against that method's
            ' signature.
            Me.InvokeAsync("ProfitGetPrecios2K8Transaccional", New Object() {DiasAnteriores}, Me.ProfitGetPrecios2K8TransaccionalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ProfitGetPrecios2K8TransaccionalCompleted only when a handler exists. Otherwise
        ''' the returned DataSet is lost.
        ''' </summary>
        Private Sub OnProfitGetPrecios2K8TransaccionalOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetPrecios2K8TransaccionalCompletedEvent) Is Nothing) Then
                ' Gives the untyped callback argument its concrete type, so Results, Error,
                ' Cancelled and UserState can be read.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetPrecios2K8TransaccionalCompleted(Me, New ProfitGetPrecios2K8TransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This is the first of the upload-style operations: a DataSet goes up, a String comes
        ''' back. DataSet implements IXmlSerializable, so both its schema and its rows are written
        ''' into the wrapped Datos element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarPrecios2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarPrecios2K8(ByVal Datos As System.Data.DataSet) As String
            ' Sends the whole DataSet in one blocking request. A large DataSet means a large
            ' request body and a long wait on this thread.
            Dim results() As Object = Me.Invoke("ProfitSincronizarPrecios2K8", New Object() {Datos})
            ' The reply is returned exactly as the server sends it. This class does not parse it
            ' or treat any particular value as success or failure.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarPrecios2K8Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarPrecios2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Any DataSet or Nothing is accepted. Nothing is checked before the request is queued.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarPrecios2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarPrecios2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarPrecios2K8OperationCompleted = AddressOf Me.OnProfitSincronizarPrecios2K8OperationCompleted
            End If
            ' The DataSet goes into the argument array as a reference. Whatever happens to it in
            ' transit is up to the base class.
            Me.InvokeAsync("ProfitSincronizarPrecios2K8", New Object() {Datos}, Me.ProfitSincronizarPrecios2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the upload. Its result is the server's String reply, wrapped in
        ''' the typed event args.
        ''' </summary>
        Private Sub OnProfitSincronizarPrecios2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitSincronizarPrecios2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarPrecios2K8Completed(Me, New ProfitSincronizarPrecios2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless fetch. Like every fetch here, it returns the DataSet built from the
        ''' response, or Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetTasa2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetTasa2K8() As System.Data.DataSet
            ' An empty argument array again, since the signature has no parameters. Only the
            ' operation name distinguishes this request from the other parameterless ones.
            Dim results() As Object = Me.Invoke("ProfitGetTasa2K8", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state, so the completed event cannot tell overlapping calls
        ''' of this operation apart.
        ''' </summary>
        Public Overloads Sub ProfitGetTasa2K8Async()
            Me.ProfitGetTasa2K8Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Builds the callback delegate lazily and reuses the cached one on later calls.
        ''' </summary>
        Public Overloads Sub ProfitGetTasa2K8Async(ByVal userState As Object)
            If (Me.ProfitGetTasa2K8OperationCompleted Is Nothing) Then
                Me.ProfitGetTasa2K8OperationCompleted = AddressOf Me.OnProfitGetTasa2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetTasa2K8", New Object(-1) {}, Me.ProfitGetTasa2K8OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' If no one subscribed, the event backing field is Nothing and the call completes
        ''' silently.
        ''' </summary>
        Private Sub OnProfitGetTasa2K8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetTasa2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetTasa2K8Completed(Me, New ProfitGetTasa2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Upload counterpart of ProfitGetTasa2K8. It uses the same Literal, Wrapped settings, so
        ''' its element is named Datos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarTasaCambio2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarTasaCambio2K8(ByVal Datos As System.Data.DataSet) As String
            ' The blocking call. Network or SOAP errors surface here as exceptions, unlike the
            ' Async path, where they arrive in the event's Error.
            Dim results() As Object = Me.Invoke("ProfitSincronizarTasaCambio2K8", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarTasaCambio2K8Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarTasaCambio2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each operation keeps its own delegate field, so starting this call never touches the
        ''' completion routing of other operations.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarTasaCambio2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarTasaCambio2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarTasaCambio2K8OperationCompleted = AddressOf Me.OnProfitSincronizarTasaCambio2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarTasaCambio2K8", New Object() {Datos}, Me.ProfitSincronizarTasaCambio2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarTasaCambio2K8OperationCompleted(ByVal arg As Object)
            ' Guards against raising an event with no subscribers.
            If (Not (Me.ProfitSincronizarTasaCambio2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarTasaCambio2K8Completed(Me, New ProfitSincronizarTasaCambio2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This name uses a lowercase k, while the matching upload operation uses an uppercase K.
        ''' The strings in Invoke and InvokeAsync must keep each method's exact spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetCondicionCredito2k8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetCondicionCredito2k8() As System.Data.DataSet
            ' Zero-length argument array because the operation takes no parameters.
            Dim results() As Object = Me.Invoke("ProfitGetCondicionCredito2k8", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetCondicionCredito2k8Async()
            Me.ProfitGetCondicionCredito2k8Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState flows through InvokeAsync unchanged and comes back as UserState in the
        ''' completed args.
        ''' </summary>
        Public Overloads Sub ProfitGetCondicionCredito2k8Async(ByVal userState As Object)
            If (Me.ProfitGetCondicionCredito2k8OperationCompleted Is Nothing) Then
                Me.ProfitGetCondicionCredito2k8OperationCompleted = AddressOf Me.OnProfitGetCondicionCredito2k8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetCondicionCredito2k8", New Object(-1) {}, Me.ProfitGetCondicionCredito2k8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetCondicionCredito2k8OperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the DataSet fetched by this call is never delivered anywhere.
            If (Not (Me.ProfitGetCondicionCredito2k8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetCondicionCredito2k8Completed(Me, New ProfitGetCondicionCredito2k8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the DataSet under the wrapped element for this operation and returns the server's
        ''' String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarCondicionCredito2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarCondicionCredito2K8(ByVal Datos As System.Data.DataSet) As String
            Dim results() As Object = Me.Invoke("ProfitSincronizarCondicionCredito2K8", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarCondicionCredito2K8Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarCondicionCredito2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern: lazily bind the callback, then queue the request with the single Datos
        ''' argument.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarCondicionCredito2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarCondicionCredito2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarCondicionCredito2K8OperationCompleted = AddressOf Me.OnProfitSincronizarCondicionCredito2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarCondicionCredito2K8", New Object() {Datos}, Me.ProfitSincronizarCondicionCredito2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarCondicionCredito2K8OperationCompleted(ByVal arg As Object)
            ' Checks the backing field of ProfitSincronizarCondicionCredito2K8Completed before
            ' raising it.
            If (Not (Me.ProfitSincronizarCondicionCredito2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarCondicionCredito2K8Completed(Me, New ProfitSincronizarCondicionCredito2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A single String argument is sent as a CodAlmacen child element, and its text is passed
        ''' through as given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetExistenciasLote2k8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetExistenciasLote2k8(ByVal CodAlmacen As String) As System.Data.DataSet
            ' The argument array holds one element, the store code string.
            Dim results() As Object = Me.Invoke("ProfitGetExistenciasLote2k8", New Object() {CodAlmacen})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetExistenciasLote2k8Async(ByVal CodAlmacen As String)
            Me.ProfitGetExistenciasLote2k8Async(CodAlmacen, Nothing)
        End Sub
        
        ''' <summary>
        ''' The two-argument starter; the one-argument overload above forwards here with Nothing.
        ''' </summary>
        Public Overloads Sub ProfitGetExistenciasLote2k8Async(ByVal CodAlmacen As String, ByVal userState As Object)
            If (Me.ProfitGetExistenciasLote2k8OperationCompleted Is Nothing) Then
                Me.ProfitGetExistenciasLote2k8OperationCompleted = AddressOf Me.OnProfitGetExistenciasLote2k8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetExistenciasLote2k8", New Object() {CodAlmacen}, Me.ProfitGetExistenciasLote2k8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetExistenciasLote2k8OperationCompleted(ByVal arg As Object)
            ' When no handler is attached, nothing else is done with the result.
            If (Not (Me.ProfitGetExistenciasLote2k8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetExistenciasLote2k8Completed(Me, New ProfitGetExistenciasLote2k8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two arguments are serialized in declaration order. For example, a call with "A1" and 7
        ''' builds {"A1", 7}, and the request carries a CodAlmacen element followed by a
        ''' DiasAnteriores element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetExistenciasLote2k8Transaccional", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetExistenciasLote2k8Transaccional(ByVal CodAlmacen As String, ByVal DiasAnteriores As Integer) As System.Data.DataSet
            ' The order in this array must match the parameter order above. Swapping the entries
            ' would place the Integer where the String element is expected.
            Dim results() As Object = Me.Invoke("ProfitGetExistenciasLote2k8Transaccional", New Object() {CodAlmacen, DiasAnteriores})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards both arguments plus a Nothing user state to the three-argument overload.
        ''' </summary>
        Public Overloads Sub ProfitGetExistenciasLote2k8TransaccionalAsync(ByVal CodAlmacen As String, ByVal DiasAnteriores As Integer)
            Me.ProfitGetExistenciasLote2k8TransaccionalAsync(CodAlmacen, DiasAnteriores, Nothing)
        End Sub
        
        Public Overloads Sub ProfitGetExistenciasLote2k8TransaccionalAsync(ByVal CodAlmacen As String, ByVal DiasAnteriores As Integer, ByVal userState As Object)
            If (Me.ProfitGetExistenciasLote2k8TransaccionalOperationCompleted Is Nothing) Then
                Me.ProfitGetExistenciasLote2k8TransaccionalOperationCompleted = AddressOf Me.OnProfitGetExistenciasLote2k8TransaccionalOperationCompleted
            End If
            ' Repeats the same CodAlmacen, DiasAnteriores order as the blocking method, because
            ' both are serialized against that method's signature.
            Me.InvokeAsync("ProfitGetExistenciasLote2k8Transaccional", New Object() {CodAlmacen, DiasAnteriores}, Me.ProfitGetExistenciasLote2k8TransaccionalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the two-argument fetch. It relays the outcome through
        ''' ProfitGetExistenciasLote2k8TransaccionalCompleted.
        ''' </summary>
        Private Sub OnProfitGetExistenciasLote2k8TransaccionalOperationCompleted(ByVal arg As Object)
            If (Not (Me.ProfitGetExistenciasLote2k8TransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetExistenciasLote2k8TransaccionalCompleted(Me, New ProfitGetExistenciasLote2k8TransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Upload of a DataSet under the Datos element, with the server's String reply returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarExistenciasLote2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarExistenciasLote2K8(ByVal Datos As System.Data.DataSet) As String
            ' Blocks until the server answers or the request fails.
            Dim results() As Object = Me.Invoke("ProfitSincronizarExistenciasLote2K8", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarExistenciasLote2K8Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarExistenciasLote2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is assigned only while it is still Nothing, so the first call fixes
        ''' it for the life of this proxy instance.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarExistenciasLote2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarExistenciasLote2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarExistenciasLote2K8OperationCompleted = AddressOf Me.OnProfitSincronizarExistenciasLote2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarExistenciasLote2K8", New Object() {Datos}, Me.ProfitSincronizarExistenciasLote2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarExistenciasLote2K8OperationCompleted(ByVal arg As Object)
            ' No subscriber means the String reply is dropped.
            If (Not (Me.ProfitSincronizarExistenciasLote2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarExistenciasLote2K8Completed(Me, New ProfitSincronizarExistenciasLote2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless fetch. It follows the same Invoke-then-cast shape as the other fetches.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetRetenciones2k8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetRetenciones2k8() As System.Data.DataSet
            ' Zero-length array built with upper bound -1.
            Dim results() As Object = Me.Invoke("ProfitGetRetenciones2k8", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetRetenciones2k8Async()
            Me.ProfitGetRetenciones2k8Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues the request and returns at once. The result arrives later through
        ''' ProfitGetRetenciones2k8Completed.
        ''' </summary>
        Public Overloads Sub ProfitGetRetenciones2k8Async(ByVal userState As Object)
            If (Me.ProfitGetRetenciones2k8OperationCompleted Is Nothing) Then
                Me.ProfitGetRetenciones2k8OperationCompleted = AddressOf Me.OnProfitGetRetenciones2k8OperationCompleted
            End If
            Me.InvokeAsync("ProfitGetRetenciones2k8", New Object(-1) {}, Me.ProfitGetRetenciones2k8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetRetenciones2k8OperationCompleted(ByVal arg As Object)
            ' Raising is skipped while the event has no handlers.
            If (Not (Me.ProfitGetRetenciones2k8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetRetenciones2k8Completed(Me, New ProfitGetRetenciones2k8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the DataSet; its schema and rows go inside the Datos element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarRetenciones2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarRetenciones2K8(ByVal Datos As System.Data.DataSet) As String
            ' The blocking call returns only after the server replies or an exception is thrown.
            Dim results() As Object = Me.Invoke("ProfitSincronizarRetenciones2K8", New Object() {Datos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ProfitSincronizarRetenciones2K8Async(ByVal Datos As System.Data.DataSet)
            Me.ProfitSincronizarRetenciones2K8Async(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' The two-argument starter that the one-argument form forwards to.
        ''' </summary>
        Public Overloads Sub ProfitSincronizarRetenciones2K8Async(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.ProfitSincronizarRetenciones2K8OperationCompleted Is Nothing) Then
                Me.ProfitSincronizarRetenciones2K8OperationCompleted = AddressOf Me.OnProfitSincronizarRetenciones2K8OperationCompleted
            End If
            Me.InvokeAsync("ProfitSincronizarRetenciones2K8", New Object() {Datos}, Me.ProfitSincronizarRetenciones2K8OperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitSincronizarRetenciones2K8OperationCompleted(ByVal arg As Object)
            ' Reads the event backing field to decide whether anyone should be notified.
            If (Not (Me.ProfitSincronizarRetenciones2K8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitSincronizarRetenciones2K8Completed(Me, New ProfitSincronizarRetenciones2K8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless fetch that returns a DataSet or Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetClientesTransaccional", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetClientesTransaccional() As System.Data.DataSet
            ' Sends no arguments; the empty array matches the empty signature.
            Dim results() As Object = Me.Invoke("ProfitGetClientesTransaccional", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetClientesTransaccionalAsync()
            Me.ProfitGetClientesTransaccionalAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the completion delegate on first use, then queues the request with userState.
        ''' </summary>
        Public Overloads Sub ProfitGetClientesTransaccionalAsync(ByVal userState As Object)
            If (Me.ProfitGetClientesTransaccionalOperationCompleted Is Nothing) Then
                Me.ProfitGetClientesTransaccionalOperationCompleted = AddressOf Me.OnProfitGetClientesTransaccionalOperationCompleted
            End If
            Me.InvokeAsync("ProfitGetClientesTransaccional", New Object(-1) {}, Me.ProfitGetClientesTransaccionalOperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetClientesTransaccionalOperationCompleted(ByVal arg As Object)
            ' Skips the event when no handler is attached.
            If (Not (Me.ProfitGetClientesTransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetClientesTransaccionalCompleted(Me, New ProfitGetClientesTransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one String inside an element named Rif, with a capital R, because wrapped literal
        ''' parameters use the parameter name as the element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitGetClientesTransaccionalUnico", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitGetClientesTransaccionalUnico(ByVal Rif As String) As System.Data.DataSet
            ' The Rif value is passed through as given; nothing checks or trims it before sending.
            Dim results() As Object = Me.Invoke("ProfitGetClientesTransaccionalUnico", New Object() {Rif})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ProfitGetClientesTransaccionalUnicoAsync(ByVal Rif As String)
            Me.ProfitGetClientesTransaccionalUnicoAsync(Rif, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState comes back in the event args so that replies for different Rif values can be
        ''' told apart.
        ''' </summary>
        Public Overloads Sub ProfitGetClientesTransaccionalUnicoAsync(ByVal Rif As String, ByVal userState As Object)
            If (Me.ProfitGetClientesTransaccionalUnicoOperationCompleted Is Nothing) Then
                Me.ProfitGetClientesTransaccionalUnicoOperationCompleted = AddressOf Me.OnProfitGetClientesTransaccionalUnicoOperationCompleted
            End If
            Me.InvokeAsync("ProfitGetClientesTransaccionalUnico", New Object() {Rif}, Me.ProfitGetClientesTransaccionalUnicoOperationCompleted, userState)
        End Sub
        
        Private Sub OnProfitGetClientesTransaccionalUnicoOperationCompleted(ByVal arg As Object)
            ' When no handler exists, the DataSet for this Rif is discarded.
            If (Not (Me.ProfitGetClientesTransaccionalUnicoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ProfitGetClientesTransaccionalUnicoCompleted(Me, New ProfitGetClientesTransaccionalUnicoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter here is named rif in lowercase, while the previous operation uses Rif. XML
        ''' element names are case-sensitive, so the two requests carry differently cased elements,
        ''' and renaming either parameter changes the XML on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdatetClientesSincronizadoTransaccional", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatetClientesSincronizadoTransaccional(ByVal rif As String) As String
            ' Sends the single rif argument and blocks until the String reply arrives.
            Dim results() As Object = Me.Invoke("UpdatetClientesSincronizadoTransaccional", New Object() {rif})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdatetClientesSincronizadoTransaccionalAsync(ByVal rif As String)
            Me.UpdatetClientesSincronizadoTransaccionalAsync(rif, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the cached completion delegate once, then queues the request carrying rif.
        ''' </summary>
        Public Overloads Sub UpdatetClientesSincronizadoTransaccionalAsync(ByVal rif As String, ByVal userState As Object)
            If (Me.UpdatetClientesSincronizadoTransaccionalOperationCompleted Is Nothing) Then
                Me.UpdatetClientesSincronizadoTransaccionalOperationCompleted = AddressOf Me.OnUpdatetClientesSincronizadoTransaccionalOperationCompleted
            End If
            Me.InvokeAsync("UpdatetClientesSincronizadoTransaccional", New Object() {rif}, Me.UpdatetClientesSincronizadoTransaccionalOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdatetClientesSincronizadoTransaccionalOperationCompleted(ByVal arg As Object)
            ' Raises UpdatetClientesSincronizadoTransaccionalCompleted only when it has a
            ' subscriber.
            If (Not (Me.UpdatetClientesSincronizadoTransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatetClientesSincronizadoTransaccionalCompleted(Me, New UpdatetClientesSincronizadoTransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Upload operation taking a DataSet under the Datos element and returning the server's
        ''' String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ProfitSincronizarClientesTransaccional2K8", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ProfitSincronizarClientesTransaccional2K8(ByVal Datos As System.Data.DataSet) As String
            ' Blocking request. Failures surface as exceptions thrown from Invoke.
            Dim results() As Object = Me.Invoke("ProfitSincronizarClientesTransaccional2K8", New Object() {Datos})
            ' Returns results(0) converted to String, which is Nothing if the reply carries no
            ' value.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
