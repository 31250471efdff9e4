' Wraps a set of remote SOAP operations on the SAPWS client as ordinary VB methods, each offered
' three ways: a blocking call, an asynchronous call with or without a caller token, and a private
' completion handler that turns the library's raw result into a typed event. A blocking call packs
' its arguments into an object array, hands that array to Invoke with the operation name, and
' casts the first result slot to String or DataSet. An asynchronous call creates its completion
' delegate once, keeps it in a field of the class, and passes it to InvokeAsync; when the reply
' arrives, that handler raises the matching Completed event. The class keeps no data between
' calls, so values read from a list query must be carried by the caller into the detail and update
' calls that take them.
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
        ''' Completion callback for the asynchronous GetDatosFacturaPorEnviarSAPB1_Individual_Fiscal
        ''' call; InvokeAsync calls it once per request after the reply or failure arrives, and it
        ''' only repackages what the library produced.
        ''' </summary>
        Private Sub OnGetDatosFacturaPorEnviarSAPB1_Individual_FiscalOperationCompleted(ByVal arg As Object)
            ' GetDatosFacturaPorEnviarSAPB1_Individual_FiscalCompletedEvent is the hidden backing
            ' field VB declares for the event, so this test skips building event args when nothing
            ' has subscribed; with no handlers the reply is simply dropped.
            If (Not (Me.GetDatosFacturaPorEnviarSAPB1_Individual_FiscalCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs as Object, so
                ' this cast holds; passing anything else in would throw InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed whole so the event-args type can read the return value from
                ' it; when the call failed, Error carries the exception and Results should not be
                ' read, and Cancelled is set when CancelAsync was used with this UserState.
                RaiseEvent GetDatosFacturaPorEnviarSAPB1_Individual_FiscalCompleted(Me, New GetDatosFacturaPorEnviarSAPB1_Individual_FiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' With Literal use and Wrapped style the request is one element named after the operation
        ''' in the request namespace, and each parameter becomes a child element with the
        ''' parameter's own name, so renaming a parameter here changes the XML sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateFacturaEnviadoASAPB1Integrador_Individual_Fiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaEnviadoASAPB1Integrador_Individual_Fiscal(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' The string must match this method's own name, because Invoke looks up the
            ' SoapDocumentMethod attribute by that name; the array order must follow the parameter
            ' list, so swapping CodCaja and CodApertura would send each value under the other's
            ' element.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoASAPB1Integrador_Individual_Fiscal", New Object() {NumFactura, CodCaja, CodApertura, IdSucursal})
            ' results(0) holds the decoded return value; if the response carries no value the cast
            ' yields Nothing rather than an empty string, and a SOAP fault never reaches this line
            ' because Invoke throws first.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand overload that passes Nothing as userState, so the caller cannot later pick out
        ''' or cancel this request by its own token.
        ''' </summary>
        Public Overloads Sub UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalAsync(NumFactura, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        Public Overloads Sub UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' The delegate is built only on the first asynchronous call and then reused by every
            ' later call, so many requests can be in flight through one shared callback, told
            ' apart only by userState.
            If (Me.UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted
            End If
            ' Returns at once without waiting; the string result reaches the caller only through
            ' the UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalCompleted event raised by
            ' the handler below.
            Me.InvokeAsync("UpdateFacturaEnviadoASAPB1Integrador_Individual_Fiscal", New Object() {NumFactura, CodCaja, CodApertura, IdSucursal}, Me.UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when an UpdateFacturaEnviadoASAPB1Integrador_Individual_Fiscal asynchronous request
        ''' ends, whether it succeeded, faulted or was cancelled.
        ''' </summary>
        Private Sub OnUpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted(ByVal arg As Object)
            ' Without a subscriber nothing is raised, so an error from the asynchronous call is
            ' silently lost.
            If (Not (Me.UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive the raw Results array; the string return value is read
                ' from its first slot, the same slot the blocking version casts.
                RaiseEvent UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalCompleted(Me, New UpdateFacturaEnviadoASAPB1Integrador_Individual_FiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding as the other operations, but the request element has no
        ''' children because the method takes no parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaCobroPorEnviarSAPB1_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaCobroPorEnviarSAPB1_Individual() As System.Data.DataSet
            ' New Object(-1) {} builds an array with upper bound -1, that is length 0, which
            ' Invoke needs to match the empty parameter list; passing Nothing instead of an empty
            ' array is not the same call.
            Dim results() As Object = Me.Invoke("GetListaCobroPorEnviarSAPB1_Individual", New Object(-1) {})
            ' The reply is deserialized into a DataSet; if the response has no value the cast
            ' returns Nothing, so callers must check for Nothing before reading Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the overload below with a Nothing token.
        ''' </summary>
        Public Overloads Sub GetListaCobroPorEnviarSAPB1_IndividualAsync()
            Me.GetListaCobroPorEnviarSAPB1_IndividualAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is stored by the library and handed back unchanged in the Completed event,
        ''' which is how a caller matches a reply to its request.
        ''' </summary>
        Public Overloads Sub GetListaCobroPorEnviarSAPB1_IndividualAsync(ByVal userState As Object)
            If (Me.GetListaCobroPorEnviarSAPB1_IndividualOperationCompleted Is Nothing) Then
                Me.GetListaCobroPorEnviarSAPB1_IndividualOperationCompleted = AddressOf Me.OnGetListaCobroPorEnviarSAPB1_IndividualOperationCompleted
            End If
            ' Also passes an empty argument array; the DataSet arrives later through
            ' GetListaCobroPorEnviarSAPB1_IndividualCompleted.
            Me.InvokeAsync("GetListaCobroPorEnviarSAPB1_Individual", New Object(-1) {}, Me.GetListaCobroPorEnviarSAPB1_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for GetListaCobroPorEnviarSAPB1_IndividualAsync; its delegate is the one
        ''' cached in the field set above.
        ''' </summary>
        Private Sub OnGetListaCobroPorEnviarSAPB1_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListaCobroPorEnviarSAPB1_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The DataSet result stays inside invokeArgs.Results until the event-args type
                ' unpacks it.
                RaiseEvent GetListaCobroPorEnviarSAPB1_IndividualCompleted(Me, New GetListaCobroPorEnviarSAPB1_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five string parameters; NroCobro leads, and the four after it match the ones the factura
        ''' operations take, in the same order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDatosCobroPorEnviarSAPB1_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosCobroPorEnviarSAPB1_Individual(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' The array order NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal must match
            ' the declared parameters, since each slot is serialized under the parameter name at
            ' that position.
            Dim results() As Object = Me.Invoke("GetDatosCobroPorEnviarSAPB1_Individual", New Object() {NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal})
            ' A null or empty reply gives Nothing here, while a server fault raises a
            ' SoapException out of Invoke before the cast.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Token-less form; it just supplies Nothing as the last argument.
        ''' </summary>
        Public Overloads Sub GetDatosCobroPorEnviarSAPB1_IndividualAsync(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetDatosCobroPorEnviarSAPB1_IndividualAsync(NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' All five values go to the server as given; no checking for Nothing or empty strings
        ''' happens on this side.
        ''' </summary>
        Public Overloads Sub GetDatosCobroPorEnviarSAPB1_IndividualAsync(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' Check-then-assign without a lock: two threads starting their first call together
            ' could each build the delegate, and both copies point to the same handler.
            If (Me.GetDatosCobroPorEnviarSAPB1_IndividualOperationCompleted Is Nothing) Then
                Me.GetDatosCobroPorEnviarSAPB1_IndividualOperationCompleted = AddressOf Me.OnGetDatosCobroPorEnviarSAPB1_IndividualOperationCompleted
            End If
            ' The same five-element order as the blocking call must be kept here too, or the
            ' asynchronous and blocking forms would send different messages.
            Me.InvokeAsync("GetDatosCobroPorEnviarSAPB1_Individual", New Object() {NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal}, Me.GetDatosCobroPorEnviarSAPB1_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs for each finished GetDatosCobroPorEnviarSAPB1_IndividualAsync request and raises
        ''' its event with the DataSet, error or cancel state.
        ''' </summary>
        Private Sub OnGetDatosCobroPorEnviarSAPB1_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDatosCobroPorEnviarSAPB1_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDatosCobroPorEnviarSAPB1_IndividualCompleted(Me, New GetDatosCobroPorEnviarSAPB1_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same five identifiers as GetDatosCobroPorEnviarSAPB1_Individual, so a caller
        ''' can pass straight through the values it used for the detail query.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCobroEnviadoASAPB1Integrador_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCobroEnviadoASAPB1Integrador_Individual(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Invoke blocks the calling thread until the response or a timeout; on a fault it
            ' throws instead of returning.
            Dim results() As Object = Me.Invoke("UpdateCobroEnviadoASAPB1Integrador_Individual", New Object() {NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal})
            ' The string reply is returned as sent; this class does not interpret it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateCobroEnviadoASAPB1Integrador_IndividualAsync(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateCobroEnviadoASAPB1Integrador_IndividualAsync(NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update without blocking; the result comes back through
        ''' UpdateCobroEnviadoASAPB1Integrador_IndividualCompleted.
        ''' </summary>
        Public Overloads Sub UpdateCobroEnviadoASAPB1Integrador_IndividualAsync(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            ' The cached delegate is created only once per client instance.
            If (Me.UpdateCobroEnviadoASAPB1Integrador_IndividualOperationCompleted Is Nothing) Then
                Me.UpdateCobroEnviadoASAPB1Integrador_IndividualOperationCompleted = AddressOf Me.OnUpdateCobroEnviadoASAPB1Integrador_IndividualOperationCompleted
            End If
            Me.InvokeAsync("UpdateCobroEnviadoASAPB1Integrador_Individual", New Object() {NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal}, Me.UpdateCobroEnviadoASAPB1Integrador_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the asynchronous UpdateCobroEnviadoASAPB1Integrador_Individual
        ''' request.
        ''' </summary>
        Private Sub OnUpdateCobroEnviadoASAPB1Integrador_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCobroEnviadoASAPB1Integrador_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied straight from the library so handlers
                ' can tell failure from success.
                RaiseEvent UpdateCobroEnviadoASAPB1Integrador_IndividualCompleted(Me, New UpdateCobroEnviadoASAPB1Integrador_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation's parameter is named IDSucursal, unlike IdSucursal elsewhere; under
        ''' wrapped literal binding the element name follows the parameter name and XML is
        ''' case-sensitive, so renaming it to match the others would change the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateDocEntryIGTF_Factura", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateDocEntryIGTF_Factura(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal DocEntryAsiento As String) As String
            ' DocEntryAsiento is sent as a string in the fifth slot, after the four identifiers.
            Dim results() As Object = Me.Invoke("UpdateDocEntryIGTF_Factura", New Object() {NumFactura, CodCaja, CodApertura, IDSucursal, DocEntryAsiento})
            ' The string reply is handed back unchanged; Nothing when the response has no value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing for userState to the six-argument overload.
        ''' </summary>
        Public Overloads Sub UpdateDocEntryIGTF_FacturaAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal DocEntryAsiento As String)
            Me.UpdateDocEntryIGTF_FacturaAsync(NumFactura, CodCaja, CodApertura, IDSucursal, DocEntryAsiento, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same five arguments as the blocking call, plus a token echoed back in the Completed
        ''' event.
        ''' </summary>
        Public Overloads Sub UpdateDocEntryIGTF_FacturaAsync(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IDSucursal As String, ByVal DocEntryAsiento As String, ByVal userState As Object)
            If (Me.UpdateDocEntryIGTF_FacturaOperationCompleted Is Nothing) Then
                Me.UpdateDocEntryIGTF_FacturaOperationCompleted = AddressOf Me.OnUpdateDocEntryIGTF_FacturaOperationCompleted
            End If
            ' The argument array repeats the blocking call's order, with DocEntryAsiento last.
            Me.InvokeAsync("UpdateDocEntryIGTF_Factura", New Object() {NumFactura, CodCaja, CodApertura, IDSucursal, DocEntryAsiento}, Me.UpdateDocEntryIGTF_FacturaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateDocEntryIGTF_FacturaCompleted when the asynchronous request ends and
        ''' someone is listening.
        ''' </summary>
        Private Sub OnUpdateDocEntryIGTF_FacturaOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateDocEntryIGTF_FacturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateDocEntryIGTF_FacturaCompleted(Me, New UpdateDocEntryIGTF_FacturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless list query, bound like the other operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaCobroPorEnviarSAPB1_Individual_Fiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaCobroPorEnviarSAPB1_Individual_Fiscal() As System.Data.DataSet
            ' An empty argument array again stands for the lack of parameters.
            Dim results() As Object = Me.Invoke("GetListaCobroPorEnviarSAPB1_Individual_Fiscal", New Object(-1) {})
            ' The cast fails with InvalidCastException only if the deserialized value is not a
            ' DataSet; Nothing passes through.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing token.
        ''' </summary>
        Public Overloads Sub GetListaCobroPorEnviarSAPB1_Individual_FiscalAsync()
            Me.GetListaCobroPorEnviarSAPB1_Individual_FiscalAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate field is filled lazily, so the first asynchronous call for this operation
        ''' also sets up the callback.
        ''' </summary>
        Public Overloads Sub GetListaCobroPorEnviarSAPB1_Individual_FiscalAsync(ByVal userState As Object)
            If (Me.GetListaCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted Is Nothing) Then
                Me.GetListaCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted = AddressOf Me.OnGetListaCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted
            End If
            ' No arguments go out; the DataSet arrives through the
            ' GetListaCobroPorEnviarSAPB1_Individual_FiscalCompleted event.
            Me.InvokeAsync("GetListaCobroPorEnviarSAPB1_Individual_Fiscal", New Object(-1) {}, Me.GetListaCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the library result for this list query into its typed event.
        ''' </summary>
        Private Sub OnGetListaCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListaCobroPorEnviarSAPB1_Individual_FiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListaCobroPorEnviarSAPB1_Individual_FiscalCompleted(Me, New GetListaCobroPorEnviarSAPB1_Individual_FiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same five-parameter shape as GetDatosCobroPorEnviarSAPB1_Individual, but under a
        ''' separate operation name and SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDatosCobroPorEnviarSAPB1_Individual_Fiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosCobroPorEnviarSAPB1_Individual_Fiscal(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' The operation name string selects both the SOAP action and the wrapper element, so
            ' it must stay identical to the method name.
            Dim results() As Object = Me.Invoke("GetDatosCobroPorEnviarSAPB1_Individual_Fiscal", New Object() {NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards the five identifiers with a Nothing token.
        ''' </summary>
        Public Overloads Sub GetDatosCobroPorEnviarSAPB1_Individual_FiscalAsync(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetDatosCobroPorEnviarSAPB1_Individual_FiscalAsync(NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the request without blocking; the caller learns the result only from
        ''' GetDatosCobroPorEnviarSAPB1_Individual_FiscalCompleted.
        ''' </summary>
        Public Overloads Sub GetDatosCobroPorEnviarSAPB1_Individual_FiscalAsync(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetDatosCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted Is Nothing) Then
                Me.GetDatosCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted = AddressOf Me.OnGetDatosCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted
            End If
            ' The argument order matches the blocking form above.
            Me.InvokeAsync("GetDatosCobroPorEnviarSAPB1_Individual_Fiscal", New Object() {NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal}, Me.GetDatosCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the fiscal cobro detail query.
        ''' </summary>
        Private Sub OnGetDatosCobroPorEnviarSAPB1_Individual_FiscalOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDatosCobroPorEnviarSAPB1_Individual_FiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDatosCobroPorEnviarSAPB1_Individual_FiscalCompleted(Me, New GetDatosCobroPorEnviarSAPB1_Individual_FiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same five identifiers as the fiscal detail query above, so a caller can reuse
        ''' them directly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateCobroEnviadoASAPB1Integrador_Individual_Fiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCobroEnviadoASAPB1Integrador_Individual_Fiscal(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' Blocking call; a timeout or fault raises an exception here instead of returning a
            ' value.
            Dim results() As Object = Me.Invoke("UpdateCobroEnviadoASAPB1Integrador_Individual_Fiscal", New Object() {NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorthand overload supplying a Nothing userState.
        ''' </summary>
        Public Overloads Sub UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalAsync(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalAsync(NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' The token is returned unchanged in the event args, letting a caller tell overlapping
        ''' updates apart.
        ''' </summary>
        Public Overloads Sub UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalAsync(ByVal NroCobro As String, ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted Is Nothing) Then
                Me.UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted = AddressOf Me.OnUpdateCobroEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted
            End If
            ' Shares one cached delegate with every other asynchronous call to this operation.
            Me.InvokeAsync("UpdateCobroEnviadoASAPB1Integrador_Individual_Fiscal", New Object() {NroCobro, NumFactura, CodCaja, CodApertura, IdSucursal}, Me.UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalCompleted only when a handler
        ''' is attached.
        ''' </summary>
        Private Sub OnUpdateCobroEnviadoASAPB1Integrador_Individual_FiscalOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalCompleted(Me, New UpdateCobroEnviadoASAPB1Integrador_Individual_FiscalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless list query for credit notes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaNotasCreditoPorEnviarSAPB1_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaNotasCreditoPorEnviarSAPB1_Individual() As System.Data.DataSet
            ' Zero-length argument array, as for the other list queries.
            Dim results() As Object = Me.Invoke("GetListaNotasCreditoPorEnviarSAPB1_Individual", New Object(-1) {})
            ' Returns Nothing when the reply carries no DataSet, so callers must test before using
            ' it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Token-less form that forwards Nothing.
        ''' </summary>
        Public Overloads Sub GetListaNotasCreditoPorEnviarSAPB1_IndividualAsync()
            Me.GetListaNotasCreditoPorEnviarSAPB1_IndividualAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the callback delegate on first use, then keeps reusing it.
        ''' </summary>
        Public Overloads Sub GetListaNotasCreditoPorEnviarSAPB1_IndividualAsync(ByVal userState As Object)
            If (Me.GetListaNotasCreditoPorEnviarSAPB1_IndividualOperationCompleted Is Nothing) Then
                Me.GetListaNotasCreditoPorEnviarSAPB1_IndividualOperationCompleted = AddressOf Me.OnGetListaNotasCreditoPorEnviarSAPB1_IndividualOperationCompleted
            End If
            ' The DataSet is delivered later through
            ' GetListaNotasCreditoPorEnviarSAPB1_IndividualCompleted.
            Me.InvokeAsync("GetListaNotasCreditoPorEnviarSAPB1_Individual", New Object(-1) {}, Me.GetListaNotasCreditoPorEnviarSAPB1_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the credit-note list query.
        ''' </summary>
        Private Sub OnGetListaNotasCreditoPorEnviarSAPB1_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListaNotasCreditoPorEnviarSAPB1_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListaNotasCreditoPorEnviarSAPB1_IndividualCompleted(Me, New GetListaNotasCreditoPorEnviarSAPB1_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Four parameters with NumNota first; unlike the cobro operations there is no NumFactura
        ''' slot.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetDatosNotaCreditoPorEnviarSAPB1_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDatosNotaCreditoPorEnviarSAPB1_Individual(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As System.Data.DataSet
            ' Array order NumNota, CodCaja, CodApertura, IdSucursal must follow the declared
            ' parameters.
            Dim results() As Object = Me.Invoke("GetDatosNotaCreditoPorEnviarSAPB1_Individual", New Object() {NumNota, CodCaja, CodApertura, IdSucursal})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards the four identifiers with a Nothing token.
        ''' </summary>
        Public Overloads Sub GetDatosNotaCreditoPorEnviarSAPB1_IndividualAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.GetDatosNotaCreditoPorEnviarSAPB1_IndividualAsync(NumNota, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Non-blocking form; the DataSet comes back through
        ''' GetDatosNotaCreditoPorEnviarSAPB1_IndividualCompleted.
        ''' </summary>
        Public Overloads Sub GetDatosNotaCreditoPorEnviarSAPB1_IndividualAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.GetDatosNotaCreditoPorEnviarSAPB1_IndividualOperationCompleted Is Nothing) Then
                Me.GetDatosNotaCreditoPorEnviarSAPB1_IndividualOperationCompleted = AddressOf Me.OnGetDatosNotaCreditoPorEnviarSAPB1_IndividualOperationCompleted
            End If
            ' Keeps the same argument order as the blocking call.
            Me.InvokeAsync("GetDatosNotaCreditoPorEnviarSAPB1_Individual", New Object() {NumNota, CodCaja, CodApertura, IdSucursal}, Me.GetDatosNotaCreditoPorEnviarSAPB1_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Repackages the finished request's result, error and cancel state for the event.
        ''' </summary>
        Private Sub OnGetDatosNotaCreditoPorEnviarSAPB1_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetDatosNotaCreditoPorEnviarSAPB1_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetDatosNotaCreditoPorEnviarSAPB1_IndividualCompleted(Me, New GetDatosNotaCreditoPorEnviarSAPB1_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same four identifiers as GetDatosNotaCreditoPorEnviarSAPB1_Individual, in the
        ''' same order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateNotasEnviadoASAPB1Integrador_Individual", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateNotasEnviadoASAPB1Integrador_Individual(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String) As String
            ' The operation name must match the method name for Invoke to find the binding
            ' attribute.
            Dim results() As Object = Me.Invoke("UpdateNotasEnviadoASAPB1Integrador_Individual", New Object() {NumNota, CodCaja, CodApertura, IdSucursal})
            ' Returns the reply string unchanged, or Nothing when absent.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Supplies Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateNotasEnviadoASAPB1Integrador_IndividualAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String)
            Me.UpdateNotasEnviadoASAPB1Integrador_IndividualAsync(NumNota, CodCaja, CodApertura, IdSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the update without waiting for the server.
        ''' </summary>
        Public Overloads Sub UpdateNotasEnviadoASAPB1Integrador_IndividualAsync(ByVal NumNota As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal IdSucursal As String, ByVal userState As Object)
            If (Me.UpdateNotasEnviadoASAPB1Integrador_IndividualOperationCompleted Is Nothing) Then
                Me.UpdateNotasEnviadoASAPB1Integrador_IndividualOperationCompleted = AddressOf Me.OnUpdateNotasEnviadoASAPB1Integrador_IndividualOperationCompleted
            End If
            ' The four-element array keeps the blocking call's order.
            Me.InvokeAsync("UpdateNotasEnviadoASAPB1Integrador_Individual", New Object() {NumNota, CodCaja, CodApertura, IdSucursal}, Me.UpdateNotasEnviadoASAPB1Integrador_IndividualOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion callback for the credit-note update.
        ''' </summary>
        Private Sub OnUpdateNotasEnviadoASAPB1Integrador_IndividualOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateNotasEnviadoASAPB1Integrador_IndividualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateNotasEnviadoASAPB1Integrador_IndividualCompleted(Me, New UpdateNotasEnviadoASAPB1Integrador_IndividualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless fiscal credit-note list query, under its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListaNotasCreditoPorEnviarSAPB1_Individual_Fiscal", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListaNotasCreditoPorEnviarSAPB1_Individual_Fiscal() As System.Data.DataSet
            ' Sends an empty argument array, as the operation takes no parameters.
            Dim results() As Object = Me.Invoke("GetListaNotasCreditoPorEnviarSAPB1_Individual_Fiscal", New Object(-1) {})
            ' Nothing comes back when the reply holds no DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards to the userState overload with Nothing, so this request cannot be told apart by
        ''' a token in its Completed event.
        ''' </summary>
        Public Overloads Sub GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalAsync()
            Me.GetListaNotasCreditoPorEnviarSAPB1_Individual_FiscalAsync(Nothing)
        End Sub
        
    End Class
    
End Namespace
