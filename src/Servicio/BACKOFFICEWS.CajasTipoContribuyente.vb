' Client-side SOAP proxy methods for the TipoContribuyente, Caja and ArqueoCaja remote operations.
' Each operation has a blocking method that calls Invoke and casts the first element of the
' returned array. It also has two Async overloads that start InvokeAsync and return at once. On
' first use, the asynchronous path stores a callback delegate in a per-operation field. When the
' call ends, that callback repacks the InvokeCompletedEventArgs into an operation-specific args
' object and raises the matching Completed event, but only if a handler is attached. The operation
' name string, the order of the argument array and the attribute on each blocking method must stay
' in step, because the base class uses all three to build and match the SOAP message.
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
        ''' Completion callback for the AnularSolicitudReintegroRetencionIVA call. When the
        ''' asynchronous request finishes, the base class hands it an untyped argument, and it turns
        ''' that into the typed event for subscribers.
        ''' </summary>
        Private Sub OnAnularSolicitudReintegroRetencionIVAOperationCompleted(ByVal arg As Object)
            ' Tests the event's backing delegate. With no handler attached, the reply and any
            ' error are discarded without building event args, so a failure goes unseen unless
            ' someone subscribed before the call finished.
            If (Not (Me.AnularSolicitudReintegroRetencionIVACompletedEvent) Is Nothing) Then
                ' The parameter is typed Object only so the method fits SendOrPostCallback.
                ' InvokeAsync hands an InvokeCompletedEventArgs to this callback, so the direct
                ' cast matches what arrives.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same object array the blocking path reads. Error is set when the
                ' call failed, Cancelled is set after CancelAsync, and UserState is the token
                ' given to the Async call, so handlers can tell overlapping calls apart.
                RaiseEvent AnularSolicitudReintegroRetencionIVACompleted(Me, New AnularSolicitudReintegroRetencionIVACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the request and response namespaces.
        ''' Literal use with Wrapped style puts the arguments inside one element named after the
        ''' operation, so any changed value stops the server from matching the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoContribuyentesAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoContribuyentesAll() As System.Data.DataSet
            ' New Object(-1) {} has upper bound -1, so it is a zero-length array, matching an
            ' operation with no parameters. Invoke blocks the calling thread until the reply
            ' arrives and throws on a SOAP fault or transport error.
            Dim results() As Object = Me.Invoke("GetTipoContribuyentesAll", New Object(-1) {})
            ' Element 0 holds the return value. With no ByRef parameters, the array carries just
            ' that one element. If the reply holds no DataSet, the cast yields Nothing, so callers
            ' should check before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState means the Completed event reports no caller token. Use the
        ''' other overload to tell concurrent calls apart.
        ''' </summary>
        Public Overloads Sub GetTipoContribuyentesAllAsync()
            Me.GetTipoContribuyentesAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetTipoContribuyentesAllAsync(ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and kept in the field. Every
            ' later call reuses it instead of allocating a new one.
            If (Me.GetTipoContribuyentesAllOperationCompleted Is Nothing) Then
                Me.GetTipoContribuyentesAllOperationCompleted = AddressOf Me.OnGetTipoContribuyentesAllOperationCompleted
            End If
            ' InvokeAsync posts the callback through the synchronization context captured here. In
            ' a Windows Forms or ASP.NET page, the Completed event therefore fires on that
            ' context. CancelAsync takes this same userState to stop the call.
            Me.InvokeAsync("GetTipoContribuyentesAll", New Object(-1) {}, Me.GetTipoContribuyentesAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once a GetTipoContribuyentesAll request ends. Results(0) is then the DataSet reply,
        ''' or Error is set.
        ''' </summary>
        Private Sub OnGetTipoContribuyentesAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTipoContribuyentesAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must read Error or Cancelled before touching the result, because a
                ' failed call still arrives through this event.
                RaiseEvent GetTipoContribuyentesAllCompleted(Me, New GetTipoContribuyentesAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In Wrapped literal style the parameter name Codigo becomes the XML element name in the
        ''' request. Renaming the VB parameter changes the wire format, and the server would no
        ''' longer bind the value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoContribuyenteByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoContribuyenteByCodigo(ByVal Codigo As String) As System.Data.DataSet
            ' The one-element array pairs Codigo with the only parameter by position.
            Dim results() As Object = Me.Invoke("GetTipoContribuyenteByCodigo", New Object() {Codigo})
            ' The DataSet comes back deserialized from the reply, and it is Nothing when the reply
            ' carries none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetTipoContribuyenteByCodigoAsync(ByVal Codigo As String)
            ' Forwards with a Nothing token. Two such calls in flight cannot be distinguished in
            ' the handler.
            Me.GetTipoContribuyenteByCodigoAsync(Codigo, Nothing)
        End Sub
        
        Public Overloads Sub GetTipoContribuyenteByCodigoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' The GetTipoContribuyenteByCodigo callback field is filled lazily, like the others,
            ' so the first call pays the small setup cost.
            If (Me.GetTipoContribuyenteByCodigoOperationCompleted Is Nothing) Then
                Me.GetTipoContribuyenteByCodigoOperationCompleted = AddressOf Me.OnGetTipoContribuyenteByCodigoOperationCompleted
            End If
            ' The argument array here must list the same values in the same order as the blocking
            ' overload, or the two paths send different requests.
            Me.InvokeAsync("GetTipoContribuyenteByCodigo", New Object() {Codigo}, Me.GetTipoContribuyenteByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTipoContribuyenteByCodigoOperationCompleted(ByVal arg As Object)
            ' The check keeps the reply from being wrapped when nobody listens for
            ' GetTipoContribuyenteByCodigoCompleted.
            If (Not (Me.GetTipoContribuyenteByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTipoContribuyenteByCodigoCompleted(Me, New GetTipoContribuyenteByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike the neighbouring queries, this operation answers with a Boolean instead of a
        ''' DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoContribuyenteAsignado", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoContribuyenteAsignado(ByVal Codigo As String) As Boolean
            Dim results() As Object = Me.Invoke("GetTipoContribuyenteAsignado", New Object() {Codigo})
            ' Under Option Strict Off, CType(Nothing, Boolean) gives False. So if element 0 were
            ' empty, the method would report False rather than throw.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GetTipoContribuyenteAsignadoAsync(ByVal Codigo As String)
            ' Convenience form that leaves the caller token as Nothing.
            Me.GetTipoContribuyenteAsignadoAsync(Codigo, Nothing)
        End Sub
        
        Public Overloads Sub GetTipoContribuyenteAsignadoAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Fills the GetTipoContribuyenteAsignado callback field on first use.
            If (Me.GetTipoContribuyenteAsignadoOperationCompleted Is Nothing) Then
                Me.GetTipoContribuyenteAsignadoOperationCompleted = AddressOf Me.OnGetTipoContribuyenteAsignadoOperationCompleted
            End If
            ' Returns at once. The Boolean reaches the caller only through
            ' GetTipoContribuyenteAsignadoCompleted.
            Me.InvokeAsync("GetTipoContribuyenteAsignado", New Object() {Codigo}, Me.GetTipoContribuyenteAsignadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTipoContribuyenteAsignadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTipoContribuyenteAsignadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean stays boxed inside Results until the typed event args unpack it.
                RaiseEvent GetTipoContribuyenteAsignadoCompleted(Me, New GetTipoContribuyenteAsignadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two String parameters, Codigo and Nombre, are each sent as an element named after the
        ''' parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateTipoContribuyente", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateTipoContribuyente(ByVal Codigo As String, ByVal Nombre As String) As String
            ' The array order must follow the declaration, Codigo then Nombre. Swapping them still
            ' compiles because both are String, yet it sends the values under the wrong elements.
            Dim results() As Object = Me.Invoke("CreateUpdateTipoContribuyente", New Object() {Codigo, Nombre})
            ' The returned String is whatever text the server puts in the response element, and it
            ' is Nothing if that element is absent.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateUpdateTipoContribuyenteAsync(ByVal Codigo As String, ByVal Nombre As String)
            ' Delegates to the three-argument overload with a Nothing userState.
            Me.CreateUpdateTipoContribuyenteAsync(Codigo, Nombre, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdateTipoContribuyenteAsync(ByVal Codigo As String, ByVal Nombre As String, ByVal userState As Object)
            If (Me.CreateUpdateTipoContribuyenteOperationCompleted Is Nothing) Then
                Me.CreateUpdateTipoContribuyenteOperationCompleted = AddressOf Me.OnCreateUpdateTipoContribuyenteOperationCompleted
            End If
            ' Uses the same positional order, Codigo then Nombre, as the blocking call.
            Me.InvokeAsync("CreateUpdateTipoContribuyente", New Object() {Codigo, Nombre}, Me.CreateUpdateTipoContribuyenteOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateTipoContribuyenteOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateTipoContribuyenteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String reply reaches subscribers inside Results, with element 0 holding it.
                RaiseEvent CreateUpdateTipoContribuyenteCompleted(Me, New CreateUpdateTipoContribuyenteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the key. The String reply carries whatever outcome text the server returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteTipoContribuyente", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteTipoContribuyente(ByVal Codigo As String) As String
            ' A one-element array holding Codigo. For a Codigo of Nothing, the serializer decides
            ' what is sent.
            Dim results() As Object = Me.Invoke("DeleteTipoContribuyente", New Object() {Codigo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteTipoContribuyenteAsync(ByVal Codigo As String)
            ' Overload without a token.
            Me.DeleteTipoContribuyenteAsync(Codigo, Nothing)
        End Sub
        
        Public Overloads Sub DeleteTipoContribuyenteAsync(ByVal Codigo As String, ByVal userState As Object)
            ' Lazily stores the DeleteTipoContribuyente callback.
            If (Me.DeleteTipoContribuyenteOperationCompleted Is Nothing) Then
                Me.DeleteTipoContribuyenteOperationCompleted = AddressOf Me.OnDeleteTipoContribuyenteOperationCompleted
            End If
            ' Starts the delete without waiting. Its result arrives only through
            ' DeleteTipoContribuyenteCompleted.
            Me.InvokeAsync("DeleteTipoContribuyente", New Object() {Codigo}, Me.DeleteTipoContribuyenteOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteTipoContribuyenteOperationCompleted(ByVal arg As Object)
            ' The delete outcome is dropped when no handler is attached, even if the call failed.
            If (Not (Me.DeleteTipoContribuyenteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteTipoContribuyenteCompleted(Me, New DeleteTipoContribuyenteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a caja key as CodCaja, a different parameter name from the Codigo used above, and
        ''' the name shapes the request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCajaSelectCorrelativos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCajaSelectCorrelativos(ByVal CodCaja As String) As System.Data.DataSet
            ' The CodCaja value goes in the single slot of the argument array.
            Dim results() As Object = Me.Invoke("GetCajaSelectCorrelativos", New Object() {CodCaja})
            ' Returns the DataSet reply, or Nothing when the reply carries none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCajaSelectCorrelativosAsync(ByVal CodCaja As String)
            ' Forwards with a Nothing token.
            Me.GetCajaSelectCorrelativosAsync(CodCaja, Nothing)
        End Sub
        
        Public Overloads Sub GetCajaSelectCorrelativosAsync(ByVal CodCaja As String, ByVal userState As Object)
            ' The GetCajaSelectCorrelativos callback delegate is built once per proxy instance.
            If (Me.GetCajaSelectCorrelativosOperationCompleted Is Nothing) Then
                Me.GetCajaSelectCorrelativosOperationCompleted = AddressOf Me.OnGetCajaSelectCorrelativosOperationCompleted
            End If
            ' Starts the request without waiting for the reply.
            Me.InvokeAsync("GetCajaSelectCorrelativos", New Object() {CodCaja}, Me.GetCajaSelectCorrelativosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCajaSelectCorrelativosOperationCompleted(ByVal arg As Object)
            ' Wraps the reply only when GetCajaSelectCorrelativosCompleted has subscribers.
            If (Not (Me.GetCajaSelectCorrelativosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCajaSelectCorrelativosCompleted(Me, New GetCajaSelectCorrelativosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless operation that returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextCajasNumber", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextCajasNumber() As String
            ' An empty array again (upper bound -1, 0 elements), since the operation takes no
            ' input.
            Dim results() As Object = Me.Invoke("GetNextCajasNumber", New Object(-1) {})
            ' Casts element 0 to String, which is Nothing when the reply has no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetNextCajasNumberAsync()
            ' Starts the call with no caller token.
            Me.GetNextCajasNumberAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetNextCajasNumberAsync(ByVal userState As Object)
            ' Creates the GetNextCajasNumber callback once.
            If (Me.GetNextCajasNumberOperationCompleted Is Nothing) Then
                Me.GetNextCajasNumberOperationCompleted = AddressOf Me.OnGetNextCajasNumberOperationCompleted
            End If
            ' Because this returns immediately, two quick calls may complete in either order. A
            ' distinct userState per call lets handlers match each reply to its request.
            Me.InvokeAsync("GetNextCajasNumber", New Object(-1) {}, Me.GetNextCajasNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextCajasNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNextCajasNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results(0) carries the String from the server inside the typed event args.
                RaiseEvent GetNextCajasNumberCompleted(Me, New GetNextCajasNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCajaSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCajaSelectAll() As System.Data.DataSet
            ' Parameterless query answered with a DataSet.
            Dim results() As Object = Me.Invoke("GetCajaSelectAll", New Object(-1) {})
            ' The same cast to DataSet as the other list queries, yielding Nothing when the reply
            ' is empty.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCajaSelectAllAsync()
            ' Forwards with a Nothing token.
            Me.GetCajaSelectAllAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetCajaSelectAllAsync(ByVal userState As Object)
            ' Lazily sets up the GetCajaSelectAll callback.
            If (Me.GetCajaSelectAllOperationCompleted Is Nothing) Then
                Me.GetCajaSelectAllOperationCompleted = AddressOf Me.OnGetCajaSelectAllOperationCompleted
            End If
            ' Sends an empty argument array, like the blocking version.
            Me.InvokeAsync("GetCajaSelectAll", New Object(-1) {}, Me.GetCajaSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCajaSelectAllOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCajaSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the DataSet through the event args built here.
                RaiseEvent GetCajaSelectAllCompleted(Me, New GetCajaSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet argument is written into the request in its XML form. A larger DataSet
        ''' therefore makes a larger request, and Usuario travels alongside it as a plain element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateCaja", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateCaja(ByVal DatosCaja As System.Data.DataSet, ByVal Usuario As String) As String
            ' The order must stay DatosCaja then Usuario, matching the declaration, so each value
            ' lands in the right element.
            Dim results() As Object = Me.Invoke("CreateUpdateCaja", New Object() {DatosCaja, Usuario})
            ' The server's String answer, or Nothing if the element is absent.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CreateUpdateCajaAsync(ByVal DatosCaja As System.Data.DataSet, ByVal Usuario As String)
            ' Forwards both arguments with a Nothing token.
            Me.CreateUpdateCajaAsync(DatosCaja, Usuario, Nothing)
        End Sub
        
        Public Overloads Sub CreateUpdateCajaAsync(ByVal DatosCaja As System.Data.DataSet, ByVal Usuario As String, ByVal userState As Object)
            ' Creates the CreateUpdateCaja callback on first use.
            If (Me.CreateUpdateCajaOperationCompleted Is Nothing) Then
                Me.CreateUpdateCajaOperationCompleted = AddressOf Me.OnCreateUpdateCajaOperationCompleted
            End If
            ' The DataSet object is handed to InvokeAsync, not a snapshot. Changing its rows
            ' before the request goes out may change what is sent, so leave it untouched until the
            ' Completed event.
            Me.InvokeAsync("CreateUpdateCaja", New Object() {DatosCaja, Usuario}, Me.CreateUpdateCajaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateCajaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateUpdateCajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The String answer is wrapped for CreateUpdateCajaCompleted here.
                RaiseEvent CreateUpdateCajaCompleted(Me, New CreateUpdateCajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same key parameter name, CodCaja, as GetCajaSelectCorrelativos. The remote contract
        ''' defines the element name per operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteCaja", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteCaja(ByVal CodCaja As String) As String
            ' A single-element argument array holding the key.
            Dim results() As Object = Me.Invoke("DeleteCaja", New Object() {CodCaja})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DeleteCajaAsync(ByVal CodCaja As String)
            ' Overload without a caller token.
            Me.DeleteCajaAsync(CodCaja, Nothing)
        End Sub
        
        Public Overloads Sub DeleteCajaAsync(ByVal CodCaja As String, ByVal userState As Object)
            ' Stores the DeleteCaja callback once.
            If (Me.DeleteCajaOperationCompleted Is Nothing) Then
                Me.DeleteCajaOperationCompleted = AddressOf Me.OnDeleteCajaOperationCompleted
            End If
            ' Starts the delete asynchronously. A CancelAsync with the same userState can still
            ' stop it before the reply.
            Me.InvokeAsync("DeleteCaja", New Object() {CodCaja}, Me.DeleteCajaOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteCajaOperationCompleted(ByVal arg As Object)
            ' With no handler, a failed DeleteCaja call goes unnoticed.
            If (Not (Me.DeleteCajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteCajaCompleted(Me, New DeleteCajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Query by CodCaja that answers with a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetInfoCajaByCodigo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoCajaByCodigo(ByVal CodCaja As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetInfoCajaByCodigo", New Object() {CodCaja})
            ' Casts the first element to DataSet, which is Nothing when the reply has none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetInfoCajaByCodigoAsync(ByVal CodCaja As String)
            ' Forwards with a Nothing token.
            Me.GetInfoCajaByCodigoAsync(CodCaja, Nothing)
        End Sub
        
        Public Overloads Sub GetInfoCajaByCodigoAsync(ByVal CodCaja As String, ByVal userState As Object)
            ' Lazily creates the GetInfoCajaByCodigo callback.
            If (Me.GetInfoCajaByCodigoOperationCompleted Is Nothing) Then
                Me.GetInfoCajaByCodigoOperationCompleted = AddressOf Me.OnGetInfoCajaByCodigoOperationCompleted
            End If
            ' Returns immediately, and the DataSet arrives later through the event.
            Me.InvokeAsync("GetInfoCajaByCodigo", New Object() {CodCaja}, Me.GetInfoCajaByCodigoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoCajaByCodigoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetInfoCajaByCodigoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Packs the DataSet reply and status for GetInfoCajaByCodigoCompleted.
                RaiseEvent GetInfoCajaByCodigoCompleted(Me, New GetInfoCajaByCodigoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fecha is a Date, which XmlSerializer writes as an xs:dateTime including the time part.
        ''' Detallado is written as true or false.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCajas_TotalesyEstatus", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCajas_TotalesyEstatus(ByVal Fecha As Date, ByVal Detallado As Boolean) As System.Data.DataSet
            ' Both values are boxed into the Object array in declared order, Fecha then Detallado.
            Dim results() As Object = Me.Invoke("GetCajas_TotalesyEstatus", New Object() {Fecha, Detallado})
            ' Returns the DataSet reply, cast from element 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCajas_TotalesyEstatusAsync(ByVal Fecha As Date, ByVal Detallado As Boolean)
            ' Forwards Fecha and Detallado with a Nothing token.
            Me.GetCajas_TotalesyEstatusAsync(Fecha, Detallado, Nothing)
        End Sub
        
        Public Overloads Sub GetCajas_TotalesyEstatusAsync(ByVal Fecha As Date, ByVal Detallado As Boolean, ByVal userState As Object)
            ' Sets up the GetCajas_TotalesyEstatus callback once.
            If (Me.GetCajas_TotalesyEstatusOperationCompleted Is Nothing) Then
                Me.GetCajas_TotalesyEstatusOperationCompleted = AddressOf Me.OnGetCajas_TotalesyEstatusOperationCompleted
            End If
            ' Sends the same two values in the same order as the blocking overload.
            Me.InvokeAsync("GetCajas_TotalesyEstatus", New Object() {Fecha, Detallado}, Me.GetCajas_TotalesyEstatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCajas_TotalesyEstatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCajas_TotalesyEstatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the reply only when GetCajas_TotalesyEstatusCompleted has a handler.
                RaiseEvent GetCajas_TotalesyEstatusCompleted(Me, New GetCajas_TotalesyEstatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six parameters, five String and one Integer. Each becomes a request element named after
        ''' the parameter, in this order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_Movimientos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_Movimientos(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoCobro As String, ByVal TipoReporte As String, ByVal TipoMoneda As String) As System.Data.DataSet
            ' For example, the arguments ("A1", "V2", 3, "X", "Y", "Z") fill slots 0 to 5, with
            ' the Integer 3 boxed in slot 2. Swapping any two String slots still compiles but
            ' sends the wrong values.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_Movimientos", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoReporte, TipoMoneda})
            ' Element 0 is the DataSet reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetArqueoCaja_MovimientosAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoCobro As String, ByVal TipoReporte As String, ByVal TipoMoneda As String)
            ' Forwards all six arguments with a Nothing token.
            Me.GetArqueoCaja_MovimientosAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoReporte, TipoMoneda, Nothing)
        End Sub
        
        Public Overloads Sub GetArqueoCaja_MovimientosAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoCobro As String, ByVal TipoReporte As String, ByVal TipoMoneda As String, ByVal userState As Object)
            ' Creates the GetArqueoCaja_Movimientos callback on first use.
            If (Me.GetArqueoCaja_MovimientosOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_MovimientosOperationCompleted = AddressOf Me.OnGetArqueoCaja_MovimientosOperationCompleted
            End If
            ' The array must mirror the blocking call slot for slot, TipoMoneda last.
            Me.InvokeAsync("GetArqueoCaja_Movimientos", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoReporte, TipoMoneda}, Me.GetArqueoCaja_MovimientosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArqueoCaja_MovimientosOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_MovimientosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the DataSet through GetArqueoCaja_MovimientosCompleted.
                RaiseEvent GetArqueoCaja_MovimientosCompleted(Me, New GetArqueoCaja_MovimientosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same leading parameters as GetArqueoCaja_Movimientos, but without TipoMoneda, so only
        ''' five values are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_MovimientosNC", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_MovimientosNC(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoCobro As String, ByVal TipoReporte As String) As System.Data.DataSet
            ' Five slots, with NroTurno boxed in slot 2 and TipoReporte last.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_MovimientosNC", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoReporte})
            ' Casts element 0 to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetArqueoCaja_MovimientosNCAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoCobro As String, ByVal TipoReporte As String)
            ' Forwards the five arguments with a Nothing token.
            Me.GetArqueoCaja_MovimientosNCAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoReporte, Nothing)
        End Sub
        
        Public Overloads Sub GetArqueoCaja_MovimientosNCAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoCobro As String, ByVal TipoReporte As String, ByVal userState As Object)
            ' Lazily stores the GetArqueoCaja_MovimientosNC callback.
            If (Me.GetArqueoCaja_MovimientosNCOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_MovimientosNCOperationCompleted = AddressOf Me.OnGetArqueoCaja_MovimientosNCOperationCompleted
            End If
            ' Sends the same five values in the same order as the blocking version.
            Me.InvokeAsync("GetArqueoCaja_MovimientosNC", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoReporte}, Me.GetArqueoCaja_MovimientosNCOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArqueoCaja_MovimientosNCOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetArqueoCaja_MovimientosNCCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps Results, Error, Cancelled and UserState for the NC variant's event.
                RaiseEvent GetArqueoCaja_MovimientosNCCompleted(Me, New GetArqueoCaja_MovimientosNCCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Adds TipoCobro2 between TipoCobro and TipoReporte, so positions 3 to 5 differ from the
        ''' Movimientos operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArqueoCaja_Vueltos", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueoCaja_Vueltos(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoCobro As String, ByVal TipoCobro2 As String, ByVal TipoReporte As String) As System.Data.DataSet
            ' Slot 4 holds TipoCobro2 and slot 5 holds TipoReporte. Copying an argument list from
            ' GetArqueoCaja_Movimientos would put TipoReporte in the TipoCobro2 slot.
            Dim results() As Object = Me.Invoke("GetArqueoCaja_Vueltos", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoCobro2, TipoReporte})
            ' Returns the DataSet reply from element 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetArqueoCaja_VueltosAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoCobro As String, ByVal TipoCobro2 As String, ByVal TipoReporte As String)
            ' Forwards the six arguments with a Nothing token.
            Me.GetArqueoCaja_VueltosAsync(CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoCobro2, TipoReporte, Nothing)
        End Sub
        
        Public Overloads Sub GetArqueoCaja_VueltosAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal TipoCobro As String, ByVal TipoCobro2 As String, ByVal TipoReporte As String, ByVal userState As Object)
            ' The GetArqueoCaja_Vueltos callback delegate is created once and reused.
            If (Me.GetArqueoCaja_VueltosOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_VueltosOperationCompleted = AddressOf Me.OnGetArqueoCaja_VueltosOperationCompleted
            End If
            ' Starts the request with the same six-slot order as the blocking call, and the
            ' Completed event later carries this userState.
            Me.InvokeAsync("GetArqueoCaja_Vueltos", New Object() {CodApertura, CodigoVendedorPOS, NroTurno, TipoCobro, TipoCobro2, TipoReporte}, Me.GetArqueoCaja_VueltosOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
