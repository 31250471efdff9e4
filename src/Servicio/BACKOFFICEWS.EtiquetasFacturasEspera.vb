' Client-side SOAP proxy operations, each remote call exposed as a blocking function plus two
' asynchronous overloads. The blocking function hands the operation name and an ordered argument
' array to the inherited Invoke, which sends a document/literal wrapped request and returns the
' reply values; element 0 is then cast to String or DataSet. The asynchronous overloads share one
' per-operation callback delegate field, created on first use, and pass it to InvokeAsync with the
' caller's state. When the reply arrives, the private handler repackages the raw
' InvokeCompletedEventArgs into an operation-specific event-args object and raises the matching
' event only if a handler is attached.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio

    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' The first attribute argument is the SOAPAction header value. With Literal use and
        ''' Wrapped style, the request body is one element named after the operation, holding one
        ''' child per parameter named exactly like the VB parameter. Renaming object_type or any
        ''' other parameter therefore changes the XML the service receives, even though VB callers
        ''' would still compile unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/InsertOrUpdateTransaccionPOS", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function InsertOrUpdateTransaccionPOS(ByVal object_type As String, ByVal transaction_type As String, ByVal num_of_cols_in_key As Integer, ByVal list_of_key_cols_tab_del As String, ByVal list_of_cols_val_tab_del As String) As String
            ' Invoke looks up this method's SOAP metadata by the name string, so the string must
            ' equal the function's own name. The array must list all five arguments in declaration
            ' order, with num_of_cols_in_key boxed as an Integer at index 2. A SOAP fault or a
            ' transport failure is thrown from this call rather than returned.
            Dim results() As Object = Me.Invoke("InsertOrUpdateTransaccionPOS", New Object() {object_type, transaction_type, num_of_cols_in_key, list_of_key_cols_tab_del, list_of_cols_val_tab_del})
            ' Invoke returns the reply's values with the return value at index 0. If the reply
            ' carries no return value, index 0 is Nothing, and CType then yields Nothing instead
            ' of throwing, so callers should be ready for a Nothing string.
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Convenience overload that forwards Nothing as userState. The completion event's
        ''' UserState is then Nothing, so handlers cannot tell overlapping calls of this operation
        ''' apart by state.
        ''' </summary>
        Public Overloads Sub InsertOrUpdateTransaccionPOSAsync(ByVal object_type As String, ByVal transaction_type As String, ByVal num_of_cols_in_key As Integer, ByVal list_of_key_cols_tab_del As String, ByVal list_of_cols_val_tab_del As String)
            Me.InsertOrUpdateTransaccionPOSAsync(object_type, transaction_type, num_of_cols_in_key, list_of_key_cols_tab_del, list_of_cols_val_tab_del, Nothing)
        End Sub

        ''' <summary>
        ''' Starts the same request without blocking. The outcome arrives only through the
        ''' InsertOrUpdateTransaccionPOSCompleted event, so callers must subscribe before calling or
        ''' the reply is lost.
        ''' </summary>
        Public Overloads Sub InsertOrUpdateTransaccionPOSAsync(ByVal object_type As String, ByVal transaction_type As String, ByVal num_of_cols_in_key As Integer, ByVal list_of_key_cols_tab_del As String, ByVal list_of_cols_val_tab_del As String, ByVal userState As Object)
            ' The callback delegate is built on the first asynchronous call and stored in the
            ' field. Later calls reuse it instead of allocating a new one each time.
            If (Me.InsertOrUpdateTransaccionPOSOperationCompleted Is Nothing) Then
                Me.InsertOrUpdateTransaccionPOSOperationCompleted = AddressOf Me.OnInsertOrUpdateTransaccionPOSOperationCompleted
            End If
            ' InvokeAsync returns at once while the request runs in the background. The delegate
            ' is later called with an InvokeCompletedEventArgs, posted through the synchronization
            ' context captured here, so a call started on a UI thread completes on that thread.
            Me.InvokeAsync("InsertOrUpdateTransaccionPOS", New Object() {object_type, transaction_type, num_of_cols_in_key, list_of_key_cols_tab_del, list_of_cols_val_tab_del}, Me.InsertOrUpdateTransaccionPOSOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Receives every asynchronous completion of InsertOrUpdateTransaccionPOS and turns the
        ''' untyped callback argument into the typed event.
        ''' </summary>
        Private Sub OnInsertOrUpdateTransaccionPOSOperationCompleted(ByVal arg As Object)
            ' InsertOrUpdateTransaccionPOSCompletedEvent is the hidden backing field Visual Basic
            ' creates for the event. When it is Nothing no handler is attached, the event args are
            ' never built, and the reply, including any error, is dropped.
            If (Not (Me.InsertOrUpdateTransaccionPOSCompletedEvent) Is Nothing) Then
                ' InvokeAsync reports its outcome as InvokeCompletedEventArgs, so the object-typed
                ' argument is cast back to that type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass through unchanged. When Error is
                ' set or Cancelled is True the results are not meaningful, so subscribers must
                ' check those two before using the reply.
                RaiseEvent InsertOrUpdateTransaccionPOSCompleted(Me, New InsertOrUpdateTransaccionPOSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' One String parameter, so the wrapped request holds a single Codigo element. The reply
        ''' string is handed back exactly as the service sends it, with no parsing here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEtiquetaZPLByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetEtiquetaZPLByCodigo(ByVal Codigo As String) As String
            ' Codigo is not validated before sending. Nothing or an empty string goes to the
            ' service as given, and any rejection comes back as a thrown SOAP fault.
            Dim results() As Object = Me.Invoke("GetEtiquetaZPLByCodigo", New Object() {Codigo})
            Return CType(results(0), String)
        End Function

        ''' <summary>
        ''' Forwards to the state-taking overload with Nothing, like the other single-argument
        ''' overloads in this class.
        ''' </summary>
        Public Overloads Sub GetEtiquetaZPLByCodigoAsync(ByVal Codigo As String)
            Me.GetEtiquetaZPLByCodigoAsync(Codigo, Nothing)
        End Sub

        Public Overloads Sub GetEtiquetaZPLByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' This delegate field belongs to this operation alone, so replies to
            ' GetEtiquetaZPLByCodigo never reach another operation's handler.
            If (Me.GetEtiquetaZPLByCodigoOperationCompleted Is Nothing) Then
                Me.GetEtiquetaZPLByCodigoOperationCompleted = AddressOf Me.OnGetEtiquetaZPLByCodigoOperationCompleted
            End If
            Me.InvokeAsync("GetEtiquetaZPLByCodigo", New Object() {Codigo}, Me.GetEtiquetaZPLByCodigoOperationCompleted, userState)
        End Sub

        Private Sub OnGetEtiquetaZPLByCodigoOperationCompleted(ByVal arg As Object)
            ' With no subscriber to GetEtiquetaZPLByCodigoCompleted, the fetched string is
            ' discarded without notice.
            If (Not (Me.GetEtiquetaZPLByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEtiquetaZPLByCodigoCompleted(Me, New GetEtiquetaZPLByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless operation that returns a DataSet. The XML serializer rebuilds the DataSet,
        ''' schema included, from the reply, so its tables and columns are whatever the service
        ''' sends and are not fixed by this code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetEtiquetasAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetEtiquetasAll() As System.Data.DataSet
            ' New Object(-1) {} has upper bound -1, which means zero elements. That matches the
            ' empty parameter list, so the request wrapper element is sent with no children.
            Dim results() As Object = Me.Invoke("GetEtiquetasAll", New Object(-1) {})
            ' If the reply holds no DataSet, CType returns Nothing, so check the result before
            ' reading its Tables.
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetEtiquetasAllAsync()
            Me.GetEtiquetasAllAsync(Nothing)
        End Sub

        ''' <summary>
        ''' The same empty argument array is sent asynchronously. userState comes back untouched in
        ''' the event args and is the only way to match a reply to its request.
        ''' </summary>
        Public Overloads Sub GetEtiquetasAllAsync(ByVal userState As Object)
            If (Me.GetEtiquetasAllOperationCompleted Is Nothing) Then
                Me.GetEtiquetasAllOperationCompleted = AddressOf Me.OnGetEtiquetasAllOperationCompleted
            End If
            Me.InvokeAsync("GetEtiquetasAll", New Object(-1) {}, Me.GetEtiquetasAllOperationCompleted, userState)
        End Sub

        Private Sub OnGetEtiquetasAllOperationCompleted(ByVal arg As Object)
            ' A missing handler for GetEtiquetasAllCompleted means the downloaded DataSet is never
            ' surfaced.
            If (Not (Me.GetEtiquetasAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEtiquetasAllCompleted(Me, New GetEtiquetasAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same shape as GetEtiquetasAll, a parameterless call returning a DataSet, but it is
        ''' routed to its own SOAPAction and operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetHabladoresAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetHabladoresAll() As System.Data.DataSet
            ' Again an empty array, because the operation takes no arguments.
            Dim results() As Object = Me.Invoke("GetHabladoresAll", New Object(-1) {})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetHabladoresAllAsync()
            Me.GetHabladoresAllAsync(Nothing)
        End Sub

        ''' <summary>
        ''' Starts GetHabladoresAll in the background. The result reaches callers only through
        ''' GetHabladoresAllCompleted.
        ''' </summary>
        Public Overloads Sub GetHabladoresAllAsync(ByVal userState As Object)
            If (Me.GetHabladoresAllOperationCompleted Is Nothing) Then
                Me.GetHabladoresAllOperationCompleted = AddressOf Me.OnGetHabladoresAllOperationCompleted
            End If
            Me.InvokeAsync("GetHabladoresAll", New Object(-1) {}, Me.GetHabladoresAllOperationCompleted, userState)
        End Sub

        Private Sub OnGetHabladoresAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetHabladoresAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetHabladoresAllCompleted(Me, New GetHabladoresAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Two String parameters sent in the order CodigoBarra, CodListaPrecio. Both are String, so
        ''' swapping them at a call site compiles but puts each value under the other's element
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloConsultaEtiquetas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetArticuloConsultaEtiquetas(ByVal CodigoBarra As String, ByVal CodListaPrecio As String) As System.Data.DataSet
            ' Array order must match the parameter order above. Index 0 goes out as CodigoBarra
            ' and index 1 as CodListaPrecio.
            Dim results() As Object = Me.Invoke("GetArticuloConsultaEtiquetas", New Object() {CodigoBarra, CodListaPrecio})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetArticuloConsultaEtiquetasAsync(ByVal CodigoBarra As String, ByVal CodListaPrecio As String)
            Me.GetArticuloConsultaEtiquetasAsync(CodigoBarra, CodListaPrecio, Nothing)
        End Sub

        Public Overloads Sub GetArticuloConsultaEtiquetasAsync(ByVal CodigoBarra As String, ByVal CodListaPrecio As String, ByVal userState As Object)
            If (Me.GetArticuloConsultaEtiquetasOperationCompleted Is Nothing) Then
                Me.GetArticuloConsultaEtiquetasOperationCompleted = AddressOf Me.OnGetArticuloConsultaEtiquetasOperationCompleted
            End If
            ' The same two values in the same order are passed to InvokeAsync, and the user's
            ' state object rides alongside unchanged.
            Me.InvokeAsync("GetArticuloConsultaEtiquetas", New Object() {CodigoBarra, CodListaPrecio}, Me.GetArticuloConsultaEtiquetasOperationCompleted, userState)
        End Sub

        Private Sub OnGetArticuloConsultaEtiquetasOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticuloConsultaEtiquetasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloConsultaEtiquetasCompleted(Me, New GetArticuloConsultaEtiquetasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Pesable is typed as String, not Boolean, so whatever text the caller supplies is sent
        ''' as-is with no conversion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticuloTodosBusquedaEtiqueta", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetArticuloTodosBusquedaEtiqueta(ByVal Filtro As String, ByVal Pesable As String) As System.Data.DataSet
            ' Filtro and Pesable are sent without trimming or checks. An empty Filtro reaches the
            ' service unchanged.
            Dim results() As Object = Me.Invoke("GetArticuloTodosBusquedaEtiqueta", New Object() {Filtro, Pesable})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetArticuloTodosBusquedaEtiquetaAsync(ByVal Filtro As String, ByVal Pesable As String)
            Me.GetArticuloTodosBusquedaEtiquetaAsync(Filtro, Pesable, Nothing)
        End Sub

        Public Overloads Sub GetArticuloTodosBusquedaEtiquetaAsync(ByVal Filtro As String, ByVal Pesable As String, ByVal userState As Object)
            If (Me.GetArticuloTodosBusquedaEtiquetaOperationCompleted Is Nothing) Then
                Me.GetArticuloTodosBusquedaEtiquetaOperationCompleted = AddressOf Me.OnGetArticuloTodosBusquedaEtiquetaOperationCompleted
            End If
            ' Asynchronous counterpart. The DataSet arrives inside the event args rather than as a
            ' return value.
            Me.InvokeAsync("GetArticuloTodosBusquedaEtiqueta", New Object() {Filtro, Pesable}, Me.GetArticuloTodosBusquedaEtiquetaOperationCompleted, userState)
        End Sub

        Private Sub OnGetArticuloTodosBusquedaEtiquetaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticuloTodosBusquedaEtiquetaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticuloTodosBusquedaEtiquetaCompleted(Me, New GetArticuloTodosBusquedaEtiquetaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless, returning a DataSet, and follows the same pattern as GetEtiquetasAll and
        ''' GetHabladoresAll.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNumeroGuiaEtiquetaAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetNumeroGuiaEtiquetaAll() As System.Data.DataSet
            ' The zero-length array satisfies Invoke's parameter list for an operation without
            ' arguments.
            Dim results() As Object = Me.Invoke("GetNumeroGuiaEtiquetaAll", New Object(-1) {})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetNumeroGuiaEtiquetaAllAsync()
            Me.GetNumeroGuiaEtiquetaAllAsync(Nothing)
        End Sub

        Public Overloads Sub GetNumeroGuiaEtiquetaAllAsync(ByVal userState As Object)
            If (Me.GetNumeroGuiaEtiquetaAllOperationCompleted Is Nothing) Then
                Me.GetNumeroGuiaEtiquetaAllOperationCompleted = AddressOf Me.OnGetNumeroGuiaEtiquetaAllOperationCompleted
            End If
            ' Shares nothing with the other parameterless operations except the pattern. Each has
            ' its own delegate field and event.
            Me.InvokeAsync("GetNumeroGuiaEtiquetaAll", New Object(-1) {}, Me.GetNumeroGuiaEtiquetaAllOperationCompleted, userState)
        End Sub

        Private Sub OnGetNumeroGuiaEtiquetaAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNumeroGuiaEtiquetaAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetNumeroGuiaEtiquetaAllCompleted(Me, New GetNumeroGuiaEtiquetaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The operation name appears three times: in the SOAPAction, in the function name, and in
        ''' the Invoke string. The service and Invoke both match on exact text, so all three must
        ''' stay character-for-character identical.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosEtiquestasGuia_ById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetArticulosEtiquestasGuia_ById(ByVal NroGuia As String) As System.Data.DataSet
            ' NroGuia is the single wrapped element. The reply DataSet is returned as is.
            Dim results() As Object = Me.Invoke("GetArticulosEtiquestasGuia_ById", New Object() {NroGuia})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetArticulosEtiquestasGuia_ByIdAsync(ByVal NroGuia As String)
            Me.GetArticulosEtiquestasGuia_ByIdAsync(NroGuia, Nothing)
        End Sub

        Public Overloads Sub GetArticulosEtiquestasGuia_ByIdAsync(ByVal NroGuia As String, ByVal userState As Object)
            If (Me.GetArticulosEtiquestasGuia_ByIdOperationCompleted Is Nothing) Then
                Me.GetArticulosEtiquestasGuia_ByIdOperationCompleted = AddressOf Me.OnGetArticulosEtiquestasGuia_ByIdOperationCompleted
            End If
            ' The name string passed here is spelled like the one in the synchronous call.
            ' Changing one without the other routes the two forms to different operations.
            Me.InvokeAsync("GetArticulosEtiquestasGuia_ById", New Object() {NroGuia}, Me.GetArticulosEtiquestasGuia_ByIdOperationCompleted, userState)
        End Sub

        Private Sub OnGetArticulosEtiquestasGuia_ByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArticulosEtiquestasGuia_ByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArticulosEtiquestasGuia_ByIdCompleted(Me, New GetArticulosEtiquestasGuia_ByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes the same single NroGuia argument as GetArticulosEtiquestasGuia_ById but targets a
        ''' different operation. Both return a DataSet, so a call to the wrong one compiles without
        ''' complaint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetGuiaEtiqueta_byNum", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetGuiaEtiqueta_byNum(ByVal NroGuia As String) As System.Data.DataSet
            ' One-element argument array holding NroGuia.
            Dim results() As Object = Me.Invoke("GetGuiaEtiqueta_byNum", New Object() {NroGuia})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetGuiaEtiqueta_byNumAsync(ByVal NroGuia As String)
            Me.GetGuiaEtiqueta_byNumAsync(NroGuia, Nothing)
        End Sub

        Public Overloads Sub GetGuiaEtiqueta_byNumAsync(ByVal NroGuia As String, ByVal userState As Object)
            If (Me.GetGuiaEtiqueta_byNumOperationCompleted Is Nothing) Then
                Me.GetGuiaEtiqueta_byNumOperationCompleted = AddressOf Me.OnGetGuiaEtiqueta_byNumOperationCompleted
            End If
            Me.InvokeAsync("GetGuiaEtiqueta_byNum", New Object() {NroGuia}, Me.GetGuiaEtiqueta_byNumOperationCompleted, userState)
        End Sub

        Private Sub OnGetGuiaEtiqueta_byNumOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGuiaEtiqueta_byNumCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetGuiaEtiqueta_byNumCompleted(Me, New GetGuiaEtiqueta_byNumCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Three arguments, the last an Integer sent as an XML int. The parameter names codarticulo
        ''' and cantidad become lowercase element names, and XML names are case-sensitive, so
        ''' changing their case changes what the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteorUpdate_EtiquetasListaGuia", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DeleteorUpdate_EtiquetasListaGuia(ByVal NroGuia As String, ByVal codarticulo As String, ByVal cantidad As Integer) As String
            ' For example, NroGuia "G1", codarticulo "A7" and cantidad 3 give the array {"G1",
            ' "A7", 3}. The request wrapper then holds NroGuia, codarticulo and cantidad elements
            ' in that order, and the reply string is returned at index 0.
            Dim results() As Object = Me.Invoke("DeleteorUpdate_EtiquetasListaGuia", New Object() {NroGuia, codarticulo, cantidad})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub DeleteorUpdate_EtiquetasListaGuiaAsync(ByVal NroGuia As String, ByVal codarticulo As String, ByVal cantidad As Integer)
            Me.DeleteorUpdate_EtiquetasListaGuiaAsync(NroGuia, codarticulo, cantidad, Nothing)
        End Sub

        Public Overloads Sub DeleteorUpdate_EtiquetasListaGuiaAsync(ByVal NroGuia As String, ByVal codarticulo As String, ByVal cantidad As Integer, ByVal userState As Object)
            If (Me.DeleteorUpdate_EtiquetasListaGuiaOperationCompleted Is Nothing) Then
                Me.DeleteorUpdate_EtiquetasListaGuiaOperationCompleted = AddressOf Me.OnDeleteorUpdate_EtiquetasListaGuiaOperationCompleted
            End If
            ' The Integer is boxed into the array the same way as in the synchronous call. The
            ' result string is carried in the event args.
            Me.InvokeAsync("DeleteorUpdate_EtiquetasListaGuia", New Object() {NroGuia, codarticulo, cantidad}, Me.DeleteorUpdate_EtiquetasListaGuiaOperationCompleted, userState)
        End Sub

        Private Sub OnDeleteorUpdate_EtiquetasListaGuiaOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteorUpdate_EtiquetasListaGuiaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteorUpdate_EtiquetasListaGuiaCompleted(Me, New DeleteorUpdate_EtiquetasListaGuiaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Both parameters are Date, a value type, so neither can be Nothing; assigning Nothing
        ''' gives Date's default value. No check here ensures that FechaInicio is not after
        ''' FechaFin.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturasenEsperaAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetFacturasenEsperaAll(ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' FechaInicio and FechaFin are serialized as XML date-time values in this order.
            Dim results() As Object = Me.Invoke("GetFacturasenEsperaAll", New Object() {FechaInicio, FechaFin})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetFacturasenEsperaAllAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date)
            Me.GetFacturasenEsperaAllAsync(FechaInicio, FechaFin, Nothing)
        End Sub

        Public Overloads Sub GetFacturasenEsperaAllAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            If (Me.GetFacturasenEsperaAllOperationCompleted Is Nothing) Then
                Me.GetFacturasenEsperaAllOperationCompleted = AddressOf Me.OnGetFacturasenEsperaAllOperationCompleted
            End If
            ' The two dates are queued with the caller's state. The filtered DataSet comes back
            ' through GetFacturasenEsperaAllCompleted.
            Me.InvokeAsync("GetFacturasenEsperaAll", New Object() {FechaInicio, FechaFin}, Me.GetFacturasenEsperaAllOperationCompleted, userState)
        End Sub

        Private Sub OnGetFacturasenEsperaAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturasenEsperaAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturasenEsperaAllCompleted(Me, New GetFacturasenEsperaAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Three String arguments in the order NDocumento, CodCaja, CodApertura, returning a
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturaLineEnEsperaEliminar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GetFacturaLineEnEsperaEliminar(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' Element order in the array decides which element name each value is sent under, so
            ' it must track the parameter list exactly.
            Dim results() As Object = Me.Invoke("GetFacturaLineEnEsperaEliminar", New Object() {NDocumento, CodCaja, CodApertura})
            Return CType(results(0), System.Data.DataSet)
        End Function

        Public Overloads Sub GetFacturaLineEnEsperaEliminarAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetFacturaLineEnEsperaEliminarAsync(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub

        Public Overloads Sub GetFacturaLineEnEsperaEliminarAsync(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.GetFacturaLineEnEsperaEliminarOperationCompleted Is Nothing) Then
                Me.GetFacturaLineEnEsperaEliminarOperationCompleted = AddressOf Me.OnGetFacturaLineEnEsperaEliminarOperationCompleted
            End If
            ' The asynchronous form sends the same three values. Its completion handler reads the
            ' outcome from the callback argument rather than from a return value.
            Me.InvokeAsync("GetFacturaLineEnEsperaEliminar", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetFacturaLineEnEsperaEliminarOperationCompleted, userState)
        End Sub

        Private Sub OnGetFacturaLineEnEsperaEliminarOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturaLineEnEsperaEliminarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturaLineEnEsperaEliminarCompleted(Me, New GetFacturaLineEnEsperaEliminarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns a String, not a DataSet. The second parameter is Rif where
        ''' GetFacturaLineEnEsperaEliminar has CodCaja, though both share CodApertura in third
        ''' place, so values intended for one operation are easy to pass to the other by mistake.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteFacturasEnEspera", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function DeleteFacturasEnEspera(ByVal NumFactura As String, ByVal Rif As String, ByVal CodApertura As String) As String
            ' NumFactura, Rif and CodApertura are sent in this order and not validated here.
            Dim results() As Object = Me.Invoke("DeleteFacturasEnEspera", New Object() {NumFactura, Rif, CodApertura})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub DeleteFacturasEnEsperaAsync(ByVal NumFactura As String, ByVal Rif As String, ByVal CodApertura As String)
            Me.DeleteFacturasEnEsperaAsync(NumFactura, Rif, CodApertura, Nothing)
        End Sub

        Public Overloads Sub DeleteFacturasEnEsperaAsync(ByVal NumFactura As String, ByVal Rif As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.DeleteFacturasEnEsperaOperationCompleted Is Nothing) Then
                Me.DeleteFacturasEnEsperaOperationCompleted = AddressOf Me.OnDeleteFacturasEnEsperaOperationCompleted
            End If
            ' The async call returns before the service acts. Whatever string the service replies
            ' with is visible only to subscribers of DeleteFacturasEnEsperaCompleted.
            Me.InvokeAsync("DeleteFacturasEnEspera", New Object() {NumFactura, Rif, CodApertura}, Me.DeleteFacturasEnEsperaOperationCompleted, userState)
        End Sub

        Private Sub OnDeleteFacturasEnEsperaOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteFacturasEnEsperaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteFacturasEnEsperaCompleted(Me, New DeleteFacturasEnEsperaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Parameterless call returning a String. The synchronous form blocks the calling thread
        ''' until the reply arrives or the proxy's Timeout elapses, at which point a WebException is
        ''' thrown, so the Async form suits callers that must stay responsive.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarImagenInventarioSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function SincronizarImagenInventarioSAP() As String
            ' Sends an empty argument array and waits for the reply.
            Dim results() As Object = Me.Invoke("SincronizarImagenInventarioSAP", New Object(-1) {})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub SincronizarImagenInventarioSAPAsync()
            Me.SincronizarImagenInventarioSAPAsync(Nothing)
        End Sub

        Public Overloads Sub SincronizarImagenInventarioSAPAsync(ByVal userState As Object)
            If (Me.SincronizarImagenInventarioSAPOperationCompleted Is Nothing) Then
                Me.SincronizarImagenInventarioSAPOperationCompleted = AddressOf Me.OnSincronizarImagenInventarioSAPOperationCompleted
            End If
            ' Completes through OnSincronizarImagenInventarioSAPOperationCompleted. A failure here
            ' does not throw to the caller; it shows up in the event args' Error.
            Me.InvokeAsync("SincronizarImagenInventarioSAP", New Object(-1) {}, Me.SincronizarImagenInventarioSAPOperationCompleted, userState)
        End Sub

        Private Sub OnSincronizarImagenInventarioSAPOperationCompleted(ByVal arg As Object)
            ' If SincronizarImagenInventarioSAPCompleted has no handlers, the returned string and
            ' any error are both dropped.
            If (Not (Me.SincronizarImagenInventarioSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarImagenInventarioSAPCompleted(Me, New SincronizarImagenInventarioSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Another parameterless String operation, routed by its own SOAPAction and operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/ImagenInventario", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function ImagenInventario() As String
            ' Blocks until the reply arrives. A SOAP fault is thrown to the caller rather than
            ' encoded in the returned string.
            Dim results() As Object = Me.Invoke("ImagenInventario", New Object(-1) {})
            Return CType(results(0), String)
        End Function

        Public Overloads Sub ImagenInventarioAsync()
            Me.ImagenInventarioAsync(Nothing)
        End Sub

        ''' <summary>
        ''' The delegate field is filled on first use, as in the other operations, before the
        ''' request is handed to InvokeAsync.
        ''' </summary>
        Public Overloads Sub ImagenInventarioAsync(ByVal userState As Object)
            If (Me.ImagenInventarioOperationCompleted Is Nothing) Then
                Me.ImagenInventarioOperationCompleted = AddressOf Me.OnImagenInventarioOperationCompleted
            End If
            ' The empty argument array and the caller's state go to InvokeAsync. The reply is
            ' delivered to OnImagenInventarioOperationCompleted, not returned from this Sub.
            Me.InvokeAsync("ImagenInventario", New Object(-1) {}, Me.ImagenInventarioOperationCompleted, userState)
        End Sub

    End Class

End Namespace
