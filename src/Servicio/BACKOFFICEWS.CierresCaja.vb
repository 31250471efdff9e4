' Acts as the client side of a SOAP back-office service, turning each remote operation into local
' .NET calls on a class that inherits SoapHttpClientProtocol. Each operation follows one shape. A
' synchronous function sends its arguments through the inherited Invoke and casts the first
' result. A short async overload forwards a Nothing userState. A full async overload binds a
' per-operation callback field once and calls InvokeAsync, and a private handler turns the base
' class's InvokeCompletedEventArgs into that operation's own Completed event. No call order is
' enforced here, so any sequencing between operations is left to callers and the server.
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
        ''' Starts the remote query without blocking the caller; the three values are placed in the
        ''' request in exactly this order. userState travels with the call and comes back in the
        ''' event args. Give each concurrently pending call its own userState object, because the
        ''' base class uses it to tell pending calls apart and to cancel one through CancelAsync.
        ''' </summary>
        Public Overloads Sub GetArqueoCaja_MontosporVendedorAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NroTurno As Integer, ByVal userState As Object)
            ' The callback field starts as Nothing and is bound on the first async call, then
            ' reused by every later call of this operation instead of allocating a new delegate
            ' each time.
            If (Me.GetArqueoCaja_MontosporVendedorOperationCompleted Is Nothing) Then
                Me.GetArqueoCaja_MontosporVendedorOperationCompleted = AddressOf Me.OnGetArqueoCaja_MontosporVendedorOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or a fault arrives, the base class calls
            ' the stored callback with an InvokeCompletedEventArgs, posted through the
            ' asynchronous operation captured at this call, so a UI caller gets the event on its
            ' own thread.
            Me.InvokeAsync("GetArqueoCaja_MontosporVendedor", New Object() {CodApertura, CodigoVendedorPOS, NroTurno}, Me.GetArqueoCaja_MontosporVendedorOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once for each finished async call of this operation and translates the generic
        ''' completion data into the operation-specific event args.
        ''' </summary>
        Private Sub OnGetArqueoCaja_MontosporVendedorOperationCompleted(ByVal arg As Object)
            ' The event's hidden backing field is Nothing while nobody is subscribed. In that case
            ' the result, including any server error, is discarded without notice, so subscribe
            ' before calling the Async method.
            If (Not (Me.GetArqueoCaja_MontosporVendedorCompletedEvent) Is Nothing) Then
                ' InvokeAsync passes its callback an InvokeCompletedEventArgs, so the cast
                ' succeeds for every call started through the overload above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are carried across unchanged. On a SOAP
                ' fault or transport failure Error is set, and after CancelAsync Cancelled is
                ' True.
                RaiseEvent GetArqueoCaja_MontosporVendedorCompleted(Me, New GetArqueoCaja_MontosporVendedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a DataSet and returns the service's string reply. The attribute fixes the
        ''' SOAPAction and both namespaces. With Wrapped document-literal style, the request element
        ''' takes the operation name and each argument becomes a child element named after its
        ''' parameter, so renaming Datos changes the message the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/NORVALORCierreDeCaja_X", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NORVALORCierreDeCaja_X(ByVal Datos As System.Data.DataSet) As String
            ' Invoke blocks until the reply is read, and throws on a SOAP fault or transport error
            ' instead of returning. The DataSet is written into the request body as XML.
            Dim results() As Object = Me.Invoke("NORVALORCierreDeCaja_X", New Object() {Datos})
            ' The return value is the first element of results. A Nothing reply remains Nothing
            ' after the cast to String.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState. Prefer the other overload when more than one call of this
        ''' operation may be pending at once.
        ''' </summary>
        Public Overloads Sub NORVALORCierreDeCaja_XAsync(ByVal Datos As System.Data.DataSet)
            Me.NORVALORCierreDeCaja_XAsync(Datos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same pattern as the other full async overloads: bind the callback once, then hand
        ''' InvokeAsync the same one-element argument array that the synchronous call builds.
        ''' </summary>
        Public Overloads Sub NORVALORCierreDeCaja_XAsync(ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            If (Me.NORVALORCierreDeCaja_XOperationCompleted Is Nothing) Then
                Me.NORVALORCierreDeCaja_XOperationCompleted = AddressOf Me.OnNORVALORCierreDeCaja_XOperationCompleted
            End If
            Me.InvokeAsync("NORVALORCierreDeCaja_X", New Object() {Datos}, Me.NORVALORCierreDeCaja_XOperationCompleted, userState)
        End Sub
        
        Private Sub OnNORVALORCierreDeCaja_XOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the completion, including any Error, goes nowhere.
            If (Not (Me.NORVALORCierreDeCaja_XCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NORVALORCierreDeCaja_XCompleted(Me, New NORVALORCierreDeCaja_XCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet for four string keys, sent in the order NCierre, CodApertura, CodCaja,
        ''' CodigoVendedorPOS. GetCierreCajaSelect further down takes CodCaja before CodApertura, so
        ''' check the order when switching between them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetCierre_X_Reporte", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCierre_X_Reporte(ByVal NCierre As String, ByVal CodApertura As String, ByVal CodCaja As String, ByVal CodigoVendedorPOS As String) As System.Data.DataSet
            ' The array must keep the declaration's parameter order. The proxy finds the method by
            ' the name given here and writes array position n under the name of parameter n, so
            ' two swapped strings still compile but reach the server under the wrong elements.
            Dim results() As Object = Me.Invoke("GetCierre_X_Reporte", New Object() {NCierre, CodApertura, CodCaja, CodigoVendedorPOS})
            ' The cast does not check for Nothing, so callers should test the DataSet before
            ' reading its Tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState, which is enough only while a single call of this
        ''' operation is pending.
        ''' </summary>
        Public Overloads Sub GetCierre_X_ReporteAsync(ByVal NCierre As String, ByVal CodApertura As String, ByVal CodCaja As String, ByVal CodigoVendedorPOS As String)
            Me.GetCierre_X_ReporteAsync(NCierre, CodApertura, CodCaja, CodigoVendedorPOS, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same four keys as the synchronous call, in the same order, without blocking.
        ''' </summary>
        Public Overloads Sub GetCierre_X_ReporteAsync(ByVal NCierre As String, ByVal CodApertura As String, ByVal CodCaja As String, ByVal CodigoVendedorPOS As String, ByVal userState As Object)
            If (Me.GetCierre_X_ReporteOperationCompleted Is Nothing) Then
                Me.GetCierre_X_ReporteOperationCompleted = AddressOf Me.OnGetCierre_X_ReporteOperationCompleted
            End If
            ' The reply DataSet arrives later in the Results of the Completed event args, not as a
            ' return value.
            Me.InvokeAsync("GetCierre_X_Reporte", New Object() {NCierre, CodApertura, CodCaja, CodigoVendedorPOS}, Me.GetCierre_X_ReporteOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCierre_X_ReporteOperationCompleted(ByVal arg As Object)
            ' When nobody handles GetCierre_X_ReporteCompleted, the reply and any error are
            ' discarded.
            If (Not (Me.GetCierre_X_ReporteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCierre_X_ReporteCompleted(Me, New GetCierre_X_ReporteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two codes, an X cut number and a shift number, and returns the service's string
        ''' reply. CodCaja comes before CodApertura here, the reverse of most other operations in
        ''' this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/NORVALOR_ARQUEOCAJA_TURNO_Update_X", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NORVALOR_ARQUEOCAJA_TURNO_Update_X(ByVal CodCaja As String, ByVal CodApertura As String, ByVal NCorteX As String, ByVal NroTurno As Integer) As String
            ' NroTurno is an Integer boxed into the Object array and written as a numeric element,
            ' so only whole numbers can be sent through this call.
            Dim results() As Object = Me.Invoke("NORVALOR_ARQUEOCAJA_TURNO_Update_X", New Object() {CodCaja, CodApertura, NCorteX, NroTurno})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState. The full overload below is needed to tell overlapping
        ''' update calls apart.
        ''' </summary>
        Public Overloads Sub NORVALOR_ARQUEOCAJA_TURNO_Update_XAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal NCorteX As String, ByVal NroTurno As Integer)
            Me.NORVALOR_ARQUEOCAJA_TURNO_Update_XAsync(CodCaja, CodApertura, NCorteX, NroTurno, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument order matches the synchronous update: CodCaja, CodApertura, NCorteX,
        ''' NroTurno.
        ''' </summary>
        Public Overloads Sub NORVALOR_ARQUEOCAJA_TURNO_Update_XAsync(ByVal CodCaja As String, ByVal CodApertura As String, ByVal NCorteX As String, ByVal NroTurno As Integer, ByVal userState As Object)
            If (Me.NORVALOR_ARQUEOCAJA_TURNO_Update_XOperationCompleted Is Nothing) Then
                Me.NORVALOR_ARQUEOCAJA_TURNO_Update_XOperationCompleted = AddressOf Me.OnNORVALOR_ARQUEOCAJA_TURNO_Update_XOperationCompleted
            End If
            ' The string reply comes back in the Completed event args once the service answers.
            Me.InvokeAsync("NORVALOR_ARQUEOCAJA_TURNO_Update_X", New Object() {CodCaja, CodApertura, NCorteX, NroTurno}, Me.NORVALOR_ARQUEOCAJA_TURNO_Update_XOperationCompleted, userState)
        End Sub
        
        Private Sub OnNORVALOR_ARQUEOCAJA_TURNO_Update_XOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, a failed update raises nothing and the caller never
            ' learns of the error.
            If (Not (Me.NORVALOR_ARQUEOCAJA_TURNO_Update_XCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NORVALOR_ARQUEOCAJA_TURNO_Update_XCompleted(Me, New NORVALOR_ARQUEOCAJA_TURNO_Update_XCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a number string and a register code and returns the service's string reply. Numero
        ''' is sent as text, so any padding or formatting the caller applies reaches the server
        ''' unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/UpdateCorrelativoCorteX", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateCorrelativoCorteX(ByVal Numero As String, ByVal CodCaja As String) As String
            ' Numero goes first and CodCaja second; swapping them still compiles and silently
            ' sends each value under the other's element name.
            Dim results() As Object = Me.Invoke("UpdateCorrelativoCorteX", New Object() {Numero, CodCaja})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub UpdateCorrelativoCorteXAsync(ByVal Numero As String, ByVal CodCaja As String)
            Me.UpdateCorrelativoCorteXAsync(Numero, CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy binding of the callback field as the other operations, and the same
        ''' two-element argument array as the synchronous call.
        ''' </summary>
        Public Overloads Sub UpdateCorrelativoCorteXAsync(ByVal Numero As String, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.UpdateCorrelativoCorteXOperationCompleted Is Nothing) Then
                Me.UpdateCorrelativoCorteXOperationCompleted = AddressOf Me.OnUpdateCorrelativoCorteXOperationCompleted
            End If
            Me.InvokeAsync("UpdateCorrelativoCorteX", New Object() {Numero, CodCaja}, Me.UpdateCorrelativoCorteXOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdateCorrelativoCorteXOperationCompleted(ByVal arg As Object)
            ' With no subscriber to UpdateCorrelativoCorteXCompleted, the reply is dropped.
            If (Not (Me.UpdateCorrelativoCorteXCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateCorrelativoCorteXCompleted(Me, New UpdateCorrelativoCorteXCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns a DataSet. The request element carries the operation name
        ''' and no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetArqueosXSinEjecutar", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArqueosXSinEjecutar() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, so the request carries no parameters.
            ' Passing Nothing instead would not be the same as an empty argument list.
            Dim results() As Object = Me.Invoke("GetArqueosXSinEjecutar", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetArqueosXSinEjecutarAsync()
            ' Forwards Nothing as userState.
            Me.GetArqueosXSinEjecutarAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetArqueosXSinEjecutarAsync(ByVal userState As Object)
            If (Me.GetArqueosXSinEjecutarOperationCompleted Is Nothing) Then
                Me.GetArqueosXSinEjecutarOperationCompleted = AddressOf Me.OnGetArqueosXSinEjecutarOperationCompleted
            End If
            ' Sends the same empty argument array as the synchronous version.
            Me.InvokeAsync("GetArqueosXSinEjecutar", New Object(-1) {}, Me.GetArqueosXSinEjecutarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetArqueosXSinEjecutarOperationCompleted(ByVal arg As Object)
            ' As elsewhere, the DataSet is lost if no handler is attached.
            If (Not (Me.GetArqueosXSinEjecutarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetArqueosXSinEjecutarCompleted(Me, New GetArqueosXSinEjecutarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an opening code, a seller code, a seller name and a shift number, and returns the
        ''' service's string reply. NroTurno travels as an integer element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateUpdateAperturaCajaUser", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateAperturaCajaUser(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NombreVendedorPOS As String, ByVal NroTurno As Integer) As String
            ' The four values keep the declaration's order, so the names in the request match the
            ' parameters above.
            Dim results() As Object = Me.Invoke("CreateUpdateAperturaCajaUser", New Object() {CodApertura, CodigoVendedorPOS, NombreVendedorPOS, NroTurno})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateAperturaCajaUserAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NombreVendedorPOS As String, ByVal NroTurno As Integer)
            Me.CreateUpdateAperturaCajaUserAsync(CodApertura, CodigoVendedorPOS, NombreVendedorPOS, NroTurno, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same four arguments as the synchronous call, plus the caller's userState.
        ''' </summary>
        Public Overloads Sub CreateUpdateAperturaCajaUserAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal NombreVendedorPOS As String, ByVal NroTurno As Integer, ByVal userState As Object)
            If (Me.CreateUpdateAperturaCajaUserOperationCompleted Is Nothing) Then
                Me.CreateUpdateAperturaCajaUserOperationCompleted = AddressOf Me.OnCreateUpdateAperturaCajaUserOperationCompleted
            End If
            Me.InvokeAsync("CreateUpdateAperturaCajaUser", New Object() {CodApertura, CodigoVendedorPOS, NombreVendedorPOS, NroTurno}, Me.CreateUpdateAperturaCajaUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateAperturaCajaUserOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the string reply and any error are discarded.
            If (Not (Me.CreateUpdateAperturaCajaUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateUpdateAperturaCajaUserCompleted(Me, New CreateUpdateAperturaCajaUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet for an opening code, a seller code and an integer Orden. Orden is sent
        ''' as-is, and this code does not check its range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetCierre_Z_MovimientosCaja", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCierre_Z_MovimientosCaja(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal Orden As Integer) As System.Data.DataSet
            ' The argument order is CodApertura, CodigoVendedorPOS, Orden, the same shape as
            ' GetTotalFacturadoPorCaja.
            Dim results() As Object = Me.Invoke("GetCierre_Z_MovimientosCaja", New Object() {CodApertura, CodigoVendedorPOS, Orden})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCierre_Z_MovimientosCajaAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal Orden As Integer)
            Me.GetCierre_Z_MovimientosCajaAsync(CodApertura, CodigoVendedorPOS, Orden, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the callback once and sends the same three arguments asynchronously.
        ''' </summary>
        Public Overloads Sub GetCierre_Z_MovimientosCajaAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal Orden As Integer, ByVal userState As Object)
            If (Me.GetCierre_Z_MovimientosCajaOperationCompleted Is Nothing) Then
                Me.GetCierre_Z_MovimientosCajaOperationCompleted = AddressOf Me.OnGetCierre_Z_MovimientosCajaOperationCompleted
            End If
            Me.InvokeAsync("GetCierre_Z_MovimientosCaja", New Object() {CodApertura, CodigoVendedorPOS, Orden}, Me.GetCierre_Z_MovimientosCajaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCierre_Z_MovimientosCajaOperationCompleted(ByVal arg As Object)
            ' Results reach callers only through GetCierre_Z_MovimientosCajaCompleted; with no
            ' handler they are lost.
            If (Not (Me.GetCierre_Z_MovimientosCajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCierre_Z_MovimientosCajaCompleted(Me, New GetCierre_Z_MovimientosCajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet for an opening code and a register code.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/NORVALOR_CIERRE_Z_ArqueosX", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NORVALOR_CIERRE_Z_ArqueosX(ByVal CodApertura As String, ByVal CodCaja As String) As System.Data.DataSet
            ' Here CodApertura comes first and CodCaja second, unlike
            ' NORVALOR_ARQUEOCAJA_TURNO_Update_X.
            Dim results() As Object = Me.Invoke("NORVALOR_CIERRE_Z_ArqueosX", New Object() {CodApertura, CodCaja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub NORVALOR_CIERRE_Z_ArqueosXAsync(ByVal CodApertura As String, ByVal CodCaja As String)
            Me.NORVALOR_CIERRE_Z_ArqueosXAsync(CodApertura, CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same two-element array as the synchronous call, in the same order.
        ''' </summary>
        Public Overloads Sub NORVALOR_CIERRE_Z_ArqueosXAsync(ByVal CodApertura As String, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.NORVALOR_CIERRE_Z_ArqueosXOperationCompleted Is Nothing) Then
                Me.NORVALOR_CIERRE_Z_ArqueosXOperationCompleted = AddressOf Me.OnNORVALOR_CIERRE_Z_ArqueosXOperationCompleted
            End If
            Me.InvokeAsync("NORVALOR_CIERRE_Z_ArqueosX", New Object() {CodApertura, CodCaja}, Me.NORVALOR_CIERRE_Z_ArqueosXOperationCompleted, userState)
        End Sub
        
        Private Sub OnNORVALOR_CIERRE_Z_ArqueosXOperationCompleted(ByVal arg As Object)
            ' No subscriber means the DataSet and any fault are discarded.
            If (Not (Me.NORVALOR_CIERRE_Z_ArqueosXCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NORVALOR_CIERRE_Z_ArqueosXCompleted(Me, New NORVALOR_CIERRE_Z_ArqueosXCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the service's Boolean reply for an opening code and a register code, in that
        ''' order. CType goes through the VB runtime conversion, so a Nothing first result would
        ''' come back as False rather than throwing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/NORVALOR_CIERRE_Z_VerificaCantCierresX", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function NORVALOR_CIERRE_Z_VerificaCantCierresX(ByVal CodApertura As String, ByVal CodCaja As String) As Boolean
            ' A SOAP fault throws here instead of yielding False, so callers must tell an error
            ' apart from a False answer by catching the exception.
            Dim results() As Object = Me.Invoke("NORVALOR_CIERRE_Z_VerificaCantCierresX", New Object() {CodApertura, CodCaja})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub NORVALOR_CIERRE_Z_VerificaCantCierresXAsync(ByVal CodApertura As String, ByVal CodCaja As String)
            Me.NORVALOR_CIERRE_Z_VerificaCantCierresXAsync(CodApertura, CodCaja, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Boolean reply arrives boxed in the event args Results once the call completes.
        ''' </summary>
        Public Overloads Sub NORVALOR_CIERRE_Z_VerificaCantCierresXAsync(ByVal CodApertura As String, ByVal CodCaja As String, ByVal userState As Object)
            If (Me.NORVALOR_CIERRE_Z_VerificaCantCierresXOperationCompleted Is Nothing) Then
                Me.NORVALOR_CIERRE_Z_VerificaCantCierresXOperationCompleted = AddressOf Me.OnNORVALOR_CIERRE_Z_VerificaCantCierresXOperationCompleted
            End If
            Me.InvokeAsync("NORVALOR_CIERRE_Z_VerificaCantCierresX", New Object() {CodApertura, CodCaja}, Me.NORVALOR_CIERRE_Z_VerificaCantCierresXOperationCompleted, userState)
        End Sub
        
        Private Sub OnNORVALOR_CIERRE_Z_VerificaCantCierresXOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the check's outcome is never seen by the caller.
            If (Not (Me.NORVALOR_CIERRE_Z_VerificaCantCierresXCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent NORVALOR_CIERRE_Z_VerificaCantCierresXCompleted(Me, New NORVALOR_CIERRE_Z_VerificaCantCierresXCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends eight values, including a DataSet, in one request and returns the service's string
        ''' reply. The order is NCierre, CodApertura, CodCaja, CodVendedor, NombreVendedorPos,
        ''' Orden, Numero, DS_Arqueo. Keys, names and the DataSet all travel in this single message,
        ''' so the server receives them together.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/CreateCierreDeCajaZ_Trans", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateCierreDeCajaZ_Trans(ByVal NCierre As String, ByVal CodApertura As String, ByVal CodCaja As String, ByVal CodVendedor As String, ByVal NombreVendedorPos As String, ByVal Orden As Integer, ByVal Numero As String, ByVal DS_Arqueo As System.Data.DataSet) As String
            ' Seven of the values are strings, so position mistakes in this array compile cleanly
            ' and surface only as wrong data on the server.
            Dim results() As Object = Me.Invoke("CreateCierreDeCajaZ_Trans", New Object() {NCierre, CodApertura, CodCaja, CodVendedor, NombreVendedorPos, Orden, Numero, DS_Arqueo})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState. Use the full overload when overlapping calls must be told
        ''' apart or cancelled.
        ''' </summary>
        Public Overloads Sub CreateCierreDeCajaZ_TransAsync(ByVal NCierre As String, ByVal CodApertura As String, ByVal CodCaja As String, ByVal CodVendedor As String, ByVal NombreVendedorPos As String, ByVal Orden As Integer, ByVal Numero As String, ByVal DS_Arqueo As System.Data.DataSet)
            Me.CreateCierreDeCajaZ_TransAsync(NCierre, CodApertura, CodCaja, CodVendedor, NombreVendedorPos, Orden, Numero, DS_Arqueo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Carries the same eight arguments as the synchronous call, with userState added last.
        ''' </summary>
        Public Overloads Sub CreateCierreDeCajaZ_TransAsync(ByVal NCierre As String, ByVal CodApertura As String, ByVal CodCaja As String, ByVal CodVendedor As String, ByVal NombreVendedorPos As String, ByVal Orden As Integer, ByVal Numero As String, ByVal DS_Arqueo As System.Data.DataSet, ByVal userState As Object)
            If (Me.CreateCierreDeCajaZ_TransOperationCompleted Is Nothing) Then
                Me.CreateCierreDeCajaZ_TransOperationCompleted = AddressOf Me.OnCreateCierreDeCajaZ_TransOperationCompleted
            End If
            ' The argument array is built here separately from the one in the synchronous method,
            ' so any change to the parameter list has to be made in both places.
            Me.InvokeAsync("CreateCierreDeCajaZ_Trans", New Object() {NCierre, CodApertura, CodCaja, CodVendedor, NombreVendedorPos, Orden, Numero, DS_Arqueo}, Me.CreateCierreDeCajaZ_TransOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateCierreDeCajaZ_TransOperationCompleted(ByVal arg As Object)
            ' If nobody subscribes to CreateCierreDeCajaZ_TransCompleted, the outcome of this
            ' call, success or error, is not reported.
            If (Not (Me.CreateCierreDeCajaZ_TransCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CreateCierreDeCajaZ_TransCompleted(Me, New CreateCierreDeCajaZ_TransCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet for three keys in the order NCierre, CodCaja, CodApertura. This is a
        ''' different order from GetCierre_X_Reporte, which puts CodApertura before CodCaja.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetCierreCajaSelect", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCierreCajaSelect(ByVal NCierre As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' The array follows the declaration order, so the values line up with the element
            ' names the service expects.
            Dim results() As Object = Me.Invoke("GetCierreCajaSelect", New Object() {NCierre, CodCaja, CodApertura})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetCierreCajaSelectAsync(ByVal NCierre As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetCierreCajaSelectAsync(NCierre, CodCaja, CodApertura, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sends the same three keys asynchronously, in the same order.
        ''' </summary>
        Public Overloads Sub GetCierreCajaSelectAsync(ByVal NCierre As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.GetCierreCajaSelectOperationCompleted Is Nothing) Then
                Me.GetCierreCajaSelectOperationCompleted = AddressOf Me.OnGetCierreCajaSelectOperationCompleted
            End If
            Me.InvokeAsync("GetCierreCajaSelect", New Object() {NCierre, CodCaja, CodApertura}, Me.GetCierreCajaSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCierreCajaSelectOperationCompleted(ByVal arg As Object)
            ' The DataSet is discarded when no handler is attached.
            If (Not (Me.GetCierreCajaSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCierreCajaSelectCompleted(Me, New GetCierreCajaSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet for an opening code, a seller code and an integer Orden. The signature
        ''' has the same shape as GetCierre_Z_MovimientosCaja, but it targets a different operation
        ''' name and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetTotalFacturadoPorCaja", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTotalFacturadoPorCaja(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal Orden As Integer) As System.Data.DataSet
            ' The operation name given to Invoke must match this method's name, because the proxy
            ' looks up the attribute and parameter list under that name.
            Dim results() As Object = Me.Invoke("GetTotalFacturadoPorCaja", New Object() {CodApertura, CodigoVendedorPOS, Orden})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetTotalFacturadoPorCajaAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal Orden As Integer)
            Me.GetTotalFacturadoPorCajaAsync(CodApertura, CodigoVendedorPOS, Orden, Nothing)
        End Sub
        
        ''' <summary>
        ''' Binds the callback field once, then sends the three arguments asynchronously.
        ''' </summary>
        Public Overloads Sub GetTotalFacturadoPorCajaAsync(ByVal CodApertura As String, ByVal CodigoVendedorPOS As String, ByVal Orden As Integer, ByVal userState As Object)
            If (Me.GetTotalFacturadoPorCajaOperationCompleted Is Nothing) Then
                Me.GetTotalFacturadoPorCajaOperationCompleted = AddressOf Me.OnGetTotalFacturadoPorCajaOperationCompleted
            End If
            Me.InvokeAsync("GetTotalFacturadoPorCaja", New Object() {CodApertura, CodigoVendedorPOS, Orden}, Me.GetTotalFacturadoPorCajaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTotalFacturadoPorCajaOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the totals DataSet never reaches the caller.
            If (Not (Me.GetTotalFacturadoPorCajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTotalFacturadoPorCajaCompleted(Me, New GetTotalFacturadoPorCajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataSet for a single Z cut number, passed as a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.backoffice.example/GetTotalVentaPorZ", RequestNamespace:="http://www.backoffice.example/", ResponseNamespace:="http://www.backoffice.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTotalVentaPorZ(ByVal NCorteZ As String) As System.Data.DataSet
            ' A single-element array is enough because the declaration has a single parameter.
            Dim results() As Object = Me.Invoke("GetTotalVentaPorZ", New Object() {NCorteZ})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub GetTotalVentaPorZAsync(ByVal NCorteZ As String)
            Me.GetTotalVentaPorZAsync(NCorteZ, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the callback field after the first call, like every other operation in this
        ''' class.
        ''' </summary>
        Public Overloads Sub GetTotalVentaPorZAsync(ByVal NCorteZ As String, ByVal userState As Object)
            If (Me.GetTotalVentaPorZOperationCompleted Is Nothing) Then
                Me.GetTotalVentaPorZOperationCompleted = AddressOf Me.OnGetTotalVentaPorZOperationCompleted
            End If
            Me.InvokeAsync("GetTotalVentaPorZ", New Object() {NCorteZ}, Me.GetTotalVentaPorZOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTotalVentaPorZOperationCompleted(ByVal arg As Object)
            ' With no handler attached, the DataSet and any error from this last operation are
            ' silently dropped.
            If (Not (Me.GetTotalVentaPorZCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetTotalVentaPorZCompleted(Me, New GetTotalVentaPorZCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
