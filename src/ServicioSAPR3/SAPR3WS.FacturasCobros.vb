' A SOAP client proxy for one web service: it sends requests about sales units, locations,
' customer rows, invoices, collections and an account code, and turns the replies into strings or
' DataSets. Every operation comes in three forms. A blocking function calls Invoke and casts the
' first reply value. Two Async overloads start InvokeAsync with a completion delegate that is
' created lazily and cached in a field. A private callback turns the library's
' InvokeCompletedEventArgs into a typed Completed event, raised only when a handler is attached.
' Option Strict Off allows implicit narrowing and late binding anywhere in this file, though every
' reply cast here is an explicit CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPR3
    
    Partial Public Class SAPR3WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The attribute fixes the SOAPAction header and the request and response namespaces.
        ''' Wrapped style puts the parameters inside one element named after the operation. Literal
        ''' use serializes them with XmlSerializer and no SOAP encoding, so a parameter rename
        ''' changes the XML the server sees.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUnidadesMedidaVentaSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUnidadesMedidaVentaSAPR3(ByVal Mandante As String, ByVal OrganizacionVentas As String, ByVal CanalDistribucion As String) As String
            ' Invoke serializes the arguments in array order, posts them to the proxy's Url and
            ' blocks until the reply arrives. A SOAP fault comes back as a SoapException, and a
            ' transport failure as a WebException, and neither is caught here.
            Dim results() As Object = Me.Invoke("GetUnidadesMedidaVentaSAPR3", New Object() {Mandante, OrganizacionVentas, CanalDistribucion})
            ' results(0) holds the operation's return value. If the reply carries no value, CType
            ' of Nothing gives Nothing rather than throwing, so callers must test for Nothing as
            ' well as for empty text.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state. The Completed event then cannot tell two overlapping
        ''' calls of this operation apart, so use the four-argument overload when several may be in
        ''' flight.
        ''' </summary>
        Public Overloads Sub GetUnidadesMedidaVentaSAPR3Async(ByVal Mandante As String, ByVal OrganizacionVentas As String, ByVal CanalDistribucion As String)
            Me.GetUnidadesMedidaVentaSAPR3Async(Mandante, OrganizacionVentas, CanalDistribucion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking. Nothing comes back directly; the reply, any error and
        ''' the cancel flag arrive only through the GetUnidadesMedidaVentaSAPR3Completed event.
        ''' </summary>
        Public Overloads Sub GetUnidadesMedidaVentaSAPR3Async(ByVal Mandante As String, ByVal OrganizacionVentas As String, ByVal CanalDistribucion As String, ByVal userState As Object)
            ' The delegate is built on the first asynchronous call and then reused, so every later
            ' call shares the same callback instance.
            If (Me.GetUnidadesMedidaVentaSAPR3OperationCompleted Is Nothing) Then
                Me.GetUnidadesMedidaVentaSAPR3OperationCompleted = AddressOf Me.OnGetUnidadesMedidaVentaSAPR3OperationCompleted
            End If
            ' InvokeAsync captures the caller's synchronization context, so in a UI app the
            ' callback below runs back on the thread that started the call. userState is handed
            ' back unchanged in the event arguments.
            Me.InvokeAsync("GetUnidadesMedidaVentaSAPR3", New Object() {Mandante, OrganizacionVentas, CanalDistribucion}, Me.GetUnidadesMedidaVentaSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished asynchronous call, whether it succeeded, failed or was cancelled.
        ''' A failure is not thrown here; it travels in invokeArgs.Error for the handler to inspect.
        ''' </summary>
        Private Sub OnGetUnidadesMedidaVentaSAPR3OperationCompleted(ByVal arg As Object)
            ' GetUnidadesMedidaVentaSAPR3CompletedEvent is the hidden field Visual Basic keeps
            ' behind the event. When no handler is attached the result is simply dropped, and no
            ' event arguments are built.
            If (Not (Me.GetUnidadesMedidaVentaSAPR3CompletedEvent) Is Nothing) Then
                ' The library always calls this delegate with an InvokeCompletedEventArgs, so the
                ' cast holds for calls started through InvokeAsync above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they are into the typed
                ' arguments, in the same order as the other operations use.
                RaiseEvent GetUnidadesMedidaVentaSAPR3Completed(Me, New GetUnidadesMedidaVentaSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same document, literal and wrapped binding as the other operations. The DataTable goes
        ''' out as XML, schema included, inside the wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarUnidadesMedidaVentaSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarUnidadesMedidaVentaSAPR3(ByVal Datos As System.Data.DataTable, ByVal EliminarRegistros As Boolean) As String
            ' The DataTable must have a TableName, because XmlSerializer refuses to write an
            ' unnamed table and the call then fails before anything is sent. EliminarRegistros
            ' goes over the wire as an XML boolean.
            Dim results() As Object = Me.Invoke("SincronizarUnidadesMedidaVentaSAPR3", New Object() {Datos, EliminarRegistros})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' A convenience overload that passes Nothing as user state, like every two-form pair in
        ''' this class.
        ''' </summary>
        Public Overloads Sub SincronizarUnidadesMedidaVentaSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal EliminarRegistros As Boolean)
            Me.SincronizarUnidadesMedidaVentaSAPR3Async(Datos, EliminarRegistros, Nothing)
        End Sub
        
        ''' <summary>
        ''' The table is serialized only when the request is actually written, so changing Datos
        ''' between this call and completion may alter what is sent.
        ''' </summary>
        Public Overloads Sub SincronizarUnidadesMedidaVentaSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal EliminarRegistros As Boolean, ByVal userState As Object)
            If (Me.SincronizarUnidadesMedidaVentaSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarUnidadesMedidaVentaSAPR3OperationCompleted = AddressOf Me.OnSincronizarUnidadesMedidaVentaSAPR3OperationCompleted
            End If
            ' The arguments go in the same order as the blocking form, Datos first and then
            ' EliminarRegistros, and that order must match the server's wrapper element.
            Me.InvokeAsync("SincronizarUnidadesMedidaVentaSAPR3", New Object() {Datos, EliminarRegistros}, Me.SincronizarUnidadesMedidaVentaSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises SincronizarUnidadesMedidaVentaSAPR3Completed with whatever the library reported.
        ''' A handler should check Error and Cancelled before reading the result.
        ''' </summary>
        Private Sub OnSincronizarUnidadesMedidaVentaSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarUnidadesMedidaVentaSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarUnidadesMedidaVentaSAPR3Completed(Me, New SincronizarUnidadesMedidaVentaSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes three plain strings. If Almacenes holds several warehouses, their format inside
        ''' the one string is a matter for the server, since no splitting or checking happens on
        ''' this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetUbicacionesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUbicacionesSAPR3(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal Almacenes As String) As String
            ' A Nothing argument is written as an absent or nil element, not as empty text, which
            ' the server may treat differently.
            Dim results() As Object = Me.Invoke("GetUbicacionesSAPR3", New Object() {Mandante, CentroDistribucion, Almacenes})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the four-argument overload with a Nothing user state.
        ''' </summary>
        Public Overloads Sub GetUbicacionesSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal Almacenes As String)
            Me.GetUbicacionesSAPR3Async(Mandante, CentroDistribucion, Almacenes, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy delegate pattern as above: the field
        ''' GetUbicacionesSAPR3OperationCompleted is filled once and reused.
        ''' </summary>
        Public Overloads Sub GetUbicacionesSAPR3Async(ByVal Mandante As String, ByVal CentroDistribucion As String, ByVal Almacenes As String, ByVal userState As Object)
            If (Me.GetUbicacionesSAPR3OperationCompleted Is Nothing) Then
                Me.GetUbicacionesSAPR3OperationCompleted = AddressOf Me.OnGetUbicacionesSAPR3OperationCompleted
            End If
            ' Returns as soon as the request is queued. The string reply reaches callers only
            ' through GetUbicacionesSAPR3Completed.
            Me.InvokeAsync("GetUbicacionesSAPR3", New Object() {Mandante, CentroDistribucion, Almacenes}, Me.GetUbicacionesSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Skips all work when no handler listens, so a call started without a subscriber finishes
        ''' silently, and any fault it met goes unseen.
        ''' </summary>
        Private Sub OnGetUbicacionesSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUbicacionesSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUbicacionesSAPR3Completed(Me, New GetUbicacionesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A sibling of the units sync operation with the same two parameters, so the same
        ''' TableName rule applies to Datos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/SincronizarUbicacionesSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SincronizarUbicacionesSAPR3(ByVal Datos As System.Data.DataTable, ByVal EliminarRegistros As Boolean) As String
            ' Blocks the calling thread for the whole round trip, for as long as the proxy's
            ' Timeout allows, so avoid calling it from a UI thread with large tables.
            Dim results() As Object = Me.Invoke("SincronizarUbicacionesSAPR3", New Object() {Datos, EliminarRegistros})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SincronizarUbicacionesSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal EliminarRegistros As Boolean)
            Me.SincronizarUbicacionesSAPR3Async(Datos, EliminarRegistros, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the location sync without blocking. The same Datos and EliminarRegistros rules as
        ''' the blocking form apply.
        ''' </summary>
        Public Overloads Sub SincronizarUbicacionesSAPR3Async(ByVal Datos As System.Data.DataTable, ByVal EliminarRegistros As Boolean, ByVal userState As Object)
            If (Me.SincronizarUbicacionesSAPR3OperationCompleted Is Nothing) Then
                Me.SincronizarUbicacionesSAPR3OperationCompleted = AddressOf Me.OnSincronizarUbicacionesSAPR3OperationCompleted
            End If
            Me.InvokeAsync("SincronizarUbicacionesSAPR3", New Object() {Datos, EliminarRegistros}, Me.SincronizarUbicacionesSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Copies the library's outcome into SincronizarUbicacionesSAPR3CompletedEventArgs.
        ''' userState lets the handler tell which sync call finished.
        ''' </summary>
        Private Sub OnSincronizarUbicacionesSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.SincronizarUbicacionesSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SincronizarUbicacionesSAPR3Completed(Me, New SincronizarUbicacionesSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a SQL text and thirty-three separate string values. The values are matched purely
        ''' by position, strVal1 through strVal33, so inserting or dropping one shifts every later
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Insert_ZSD_CLIENTET_T_MaxDbSAP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Insert_ZSD_CLIENTET_T_MaxDbSAP(ByVal strSql As String, ByVal strVal1 As String, ByVal strVal2 As String, ByVal strVal3 As String, ByVal strVal4 As String, ByVal strVal5 As String, ByVal strVal6 As String, ByVal strVal7 As String, ByVal strVal8 As String, ByVal strVal9 As String, ByVal strVal10 As String, ByVal strVal11 As String, ByVal strVal12 As String, ByVal strVal13 As String, ByVal strVal14 As String, ByVal strVal15 As String, ByVal strVal16 As String, ByVal strVal17 As String, ByVal strVal18 As String, ByVal strVal19 As String, ByVal strVal20 As String, ByVal strVal21 As String, ByVal strVal22 As String, ByVal strVal23 As String, ByVal strVal24 As String, ByVal strVal25 As String, ByVal strVal26 As String, ByVal strVal27 As String, ByVal strVal28 As String, ByVal strVal29 As String, ByVal strVal30 As String, ByVal strVal31 As String, ByVal strVal32 As String, ByVal strVal33 As String) As String
            ' The array must list strSql first and then the values in numeric order; the
            ' serializer names each element after the matching parameter of this method.
            Dim results() As Object = Me.Invoke("Insert_ZSD_CLIENTET_T_MaxDbSAP", New Object() {strSql, strVal1, strVal2, strVal3, strVal4, strVal5, strVal6, strVal7, strVal8, strVal9, strVal10, strVal11, strVal12, strVal13, strVal14, strVal15, strVal16, strVal17, strVal18, strVal19, strVal20, strVal21, strVal22, strVal23, strVal24, strVal25, strVal26, strVal27, strVal28, strVal29, strVal30, strVal31, strVal32, strVal33})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all thirty-four strings unchanged and appends Nothing as the user state.
        ''' </summary>
        Public Overloads Sub Insert_ZSD_CLIENTET_T_MaxDbSAPAsync(ByVal strSql As String, ByVal strVal1 As String, ByVal strVal2 As String, ByVal strVal3 As String, ByVal strVal4 As String, ByVal strVal5 As String, ByVal strVal6 As String, ByVal strVal7 As String, ByVal strVal8 As String, ByVal strVal9 As String, ByVal strVal10 As String, ByVal strVal11 As String, ByVal strVal12 As String, ByVal strVal13 As String, ByVal strVal14 As String, ByVal strVal15 As String, ByVal strVal16 As String, ByVal strVal17 As String, ByVal strVal18 As String, ByVal strVal19 As String, ByVal strVal20 As String, ByVal strVal21 As String, ByVal strVal22 As String, ByVal strVal23 As String, ByVal strVal24 As String, ByVal strVal25 As String, ByVal strVal26 As String, ByVal strVal27 As String, ByVal strVal28 As String, ByVal strVal29 As String, ByVal strVal30 As String, ByVal strVal31 As String, ByVal strVal32 As String, ByVal strVal33 As String)
            Me.Insert_ZSD_CLIENTET_T_MaxDbSAPAsync(strSql, strVal1, strVal2, strVal3, strVal4, strVal5, strVal6, strVal7, strVal8, strVal9, strVal10, strVal11, strVal12, strVal13, strVal14, strVal15, strVal16, strVal17, strVal18, strVal19, strVal20, strVal21, strVal22, strVal23, strVal24, strVal25, strVal26, strVal27, strVal28, strVal29, strVal30, strVal31, strVal32, strVal33, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload adds userState after the thirty-three values, so a caller passing
        ''' positionally must count carefully to avoid shifting it into strVal33.
        ''' </summary>
        Public Overloads Sub Insert_ZSD_CLIENTET_T_MaxDbSAPAsync(ByVal strSql As String, ByVal strVal1 As String, ByVal strVal2 As String, ByVal strVal3 As String, ByVal strVal4 As String, ByVal strVal5 As String, ByVal strVal6 As String, ByVal strVal7 As String, ByVal strVal8 As String, ByVal strVal9 As String, ByVal strVal10 As String, ByVal strVal11 As String, ByVal strVal12 As String, ByVal strVal13 As String, ByVal strVal14 As String, ByVal strVal15 As String, ByVal strVal16 As String, ByVal strVal17 As String, ByVal strVal18 As String, ByVal strVal19 As String, ByVal strVal20 As String, ByVal strVal21 As String, ByVal strVal22 As String, ByVal strVal23 As String, ByVal strVal24 As String, ByVal strVal25 As String, ByVal strVal26 As String, ByVal strVal27 As String, ByVal strVal28 As String, ByVal strVal29 As String, ByVal strVal30 As String, ByVal strVal31 As String, ByVal strVal32 As String, ByVal strVal33 As String, ByVal userState As Object)
            If (Me.Insert_ZSD_CLIENTET_T_MaxDbSAPOperationCompleted Is Nothing) Then
                Me.Insert_ZSD_CLIENTET_T_MaxDbSAPOperationCompleted = AddressOf Me.OnInsert_ZSD_CLIENTET_T_MaxDbSAPOperationCompleted
            End If
            ' Builds the same thirty-four-item array as the blocking form. Any mismatch between
            ' the two arrays would make the sync and async forms send different requests.
            Me.InvokeAsync("Insert_ZSD_CLIENTET_T_MaxDbSAP", New Object() {strSql, strVal1, strVal2, strVal3, strVal4, strVal5, strVal6, strVal7, strVal8, strVal9, strVal10, strVal11, strVal12, strVal13, strVal14, strVal15, strVal16, strVal17, strVal18, strVal19, strVal20, strVal21, strVal22, strVal23, strVal24, strVal25, strVal26, strVal27, strVal28, strVal29, strVal30, strVal31, strVal32, strVal33}, Me.Insert_ZSD_CLIENTET_T_MaxDbSAPOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises Insert_ZSD_CLIENTET_T_MaxDbSAPCompleted only when subscribed. The string result,
        ''' or the error, rides inside the event arguments.
        ''' </summary>
        Private Sub OnInsert_ZSD_CLIENTET_T_MaxDbSAPOperationCompleted(ByVal arg As Object)
            If (Not (Me.Insert_ZSD_CLIENTET_T_MaxDbSAPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Insert_ZSD_CLIENTET_T_MaxDbSAPCompleted(Me, New Insert_ZSD_CLIENTET_T_MaxDbSAPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no parameters and returns a DataSet rebuilt on this side from the XML schema and
        ''' data in the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFacturasHDRAIntegrarSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFacturasHDRAIntegrarSAPR3() As System.Data.DataSet
            ' New Object(-1) {} is an empty array, so the request element is sent with no child
            ' parameters.
            Dim results() As Object = Me.Invoke("GetFacturasHDRAIntegrarSAPR3", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The parameterless async form, which passes Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetFacturasHDRAIntegrarSAPR3Async()
            Me.GetFacturasHDRAIntegrarSAPR3Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Only userState is taken here, because the operation itself needs no input.
        ''' </summary>
        Public Overloads Sub GetFacturasHDRAIntegrarSAPR3Async(ByVal userState As Object)
            If (Me.GetFacturasHDRAIntegrarSAPR3OperationCompleted Is Nothing) Then
                Me.GetFacturasHDRAIntegrarSAPR3OperationCompleted = AddressOf Me.OnGetFacturasHDRAIntegrarSAPR3OperationCompleted
            End If
            ' Passes the same empty argument array as the blocking form, then returns at once.
            Me.InvokeAsync("GetFacturasHDRAIntegrarSAPR3", New Object(-1) {}, Me.GetFacturasHDRAIntegrarSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the DataSet reply, or the failure, through
        ''' GetFacturasHDRAIntegrarSAPR3Completed.
        ''' </summary>
        Private Sub OnGetFacturasHDRAIntegrarSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFacturasHDRAIntegrarSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFacturasHDRAIntegrarSAPR3Completed(Me, New GetFacturasHDRAIntegrarSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Filters by document number, cash register code and opening code, all as strings. Leaving
        ''' one as Nothing sends a nil element rather than skipping the filter on this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoFacturasPorIntegrarSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoFacturasPorIntegrarSAPR3(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String) As System.Data.DataSet
            ' The three filters are sent in declaration order. The returned DataSet may be Nothing
            ' if the reply has no value.
            Dim results() As Object = Me.Invoke("GetListadoFacturasPorIntegrarSAPR3", New Object() {NDocumento, CodCaja, CodApertura})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The three-argument form passes Nothing as the user state.
        ''' </summary>
        Public Overloads Sub GetListadoFacturasPorIntegrarSAPR3Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.GetListadoFacturasPorIntegrarSAPR3Async(NDocumento, CodCaja, CodApertura, Nothing)
        End Sub
        
        Public Overloads Sub GetListadoFacturasPorIntegrarSAPR3Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.GetListadoFacturasPorIntegrarSAPR3OperationCompleted Is Nothing) Then
                Me.GetListadoFacturasPorIntegrarSAPR3OperationCompleted = AddressOf Me.OnGetListadoFacturasPorIntegrarSAPR3OperationCompleted
            End If
            ' Returns before the list arrives; handlers on
            ' GetListadoFacturasPorIntegrarSAPR3Completed receive it.
            Me.InvokeAsync("GetListadoFacturasPorIntegrarSAPR3", New Object() {NDocumento, CodCaja, CodApertura}, Me.GetListadoFacturasPorIntegrarSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Builds the typed event arguments from the library's outcome, only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnGetListadoFacturasPorIntegrarSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoFacturasPorIntegrarSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoFacturasPorIntegrarSAPR3Completed(Me, New GetListadoFacturasPorIntegrarSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' NumFactura is typed Object, so its runtime type decides how XmlSerializer writes it,
        ''' with an xsi:type attribute. A type the serializer does not know makes the call fail
        ''' before sending.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetFormaPagoNC_EnFactura", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetFormaPagoNC_EnFactura(ByVal NumFactura As Object) As System.Data.DataSet
            ' One argument is sent; the cast expects the reply's first value to be a DataSet.
            Dim results() As Object = Me.Invoke("GetFormaPagoNC_EnFactura", New Object() {NumFactura})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state; NumFactura keeps the Object typing rules of the blocking
        ''' form.
        ''' </summary>
        Public Overloads Sub GetFormaPagoNC_EnFacturaAsync(ByVal NumFactura As Object)
            Me.GetFormaPagoNC_EnFacturaAsync(NumFactura, Nothing)
        End Sub
        
        Public Overloads Sub GetFormaPagoNC_EnFacturaAsync(ByVal NumFactura As Object, ByVal userState As Object)
            If (Me.GetFormaPagoNC_EnFacturaOperationCompleted Is Nothing) Then
                Me.GetFormaPagoNC_EnFacturaOperationCompleted = AddressOf Me.OnGetFormaPagoNC_EnFacturaOperationCompleted
            End If
            ' Same one-element argument array as the blocking call, queued without waiting.
            Me.InvokeAsync("GetFormaPagoNC_EnFactura", New Object() {NumFactura}, Me.GetFormaPagoNC_EnFacturaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetFormaPagoNC_EnFacturaCompleted with the reply or the error.
        ''' </summary>
        Private Sub OnGetFormaPagoNC_EnFacturaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetFormaPagoNC_EnFacturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetFormaPagoNC_EnFacturaCompleted(Me, New GetFormaPagoNC_EnFacturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole DataSet, schema and rows, in one request, so request size grows with the
        ''' rows in DsIntegrar. The reply is a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/Enviar_ZINVOICE", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Enviar_ZINVOICE(ByVal DsIntegrar As System.Data.DataSet) As String
            ' The DataSet is serialized at call time; rows added to it afterwards are not part of
            ' this request.
            Dim results() As Object = Me.Invoke("Enviar_ZINVOICE", New Object() {DsIntegrar})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub Enviar_ZINVOICEAsync(ByVal DsIntegrar As System.Data.DataSet)
            Me.Enviar_ZINVOICEAsync(DsIntegrar, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the send without blocking. Keep DsIntegrar unchanged until completion, since
        ''' writing the request may happen after this method returns.
        ''' </summary>
        Public Overloads Sub Enviar_ZINVOICEAsync(ByVal DsIntegrar As System.Data.DataSet, ByVal userState As Object)
            If (Me.Enviar_ZINVOICEOperationCompleted Is Nothing) Then
                Me.Enviar_ZINVOICEOperationCompleted = AddressOf Me.OnEnviar_ZINVOICEOperationCompleted
            End If
            Me.InvokeAsync("Enviar_ZINVOICE", New Object() {DsIntegrar}, Me.Enviar_ZINVOICEOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Reports the string reply, or the failure, to Enviar_ZINVOICECompleted subscribers.
        ''' </summary>
        Private Sub OnEnviar_ZINVOICEOperationCompleted(ByVal arg As Object)
            If (Not (Me.Enviar_ZINVOICECompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Enviar_ZINVOICECompleted(Me, New Enviar_ZINVOICECompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the invoice number with the same register and opening codes used by the invoice
        ''' listing above, all as strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/UpdateFacturaEnviadoASAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateFacturaEnviadoASAPR3(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String) As String
            ' Blocks until the server answers and returns its string reply. No check of that
            ' reply's content happens here.
            Dim results() As Object = Me.Invoke("UpdateFacturaEnviadoASAPR3", New Object() {NumFactura, CodCaja, CodApertura})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub UpdateFacturaEnviadoASAPR3Async(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String)
            Me.UpdateFacturaEnviadoASAPR3Async(NumFactura, CodCaja, CodApertura, Nothing)
        End Sub
        
        ''' <summary>
        ''' The async form of the update. The user state is needed to match completions when several
        ''' invoices are marked at once.
        ''' </summary>
        Public Overloads Sub UpdateFacturaEnviadoASAPR3Async(ByVal NumFactura As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal userState As Object)
            If (Me.UpdateFacturaEnviadoASAPR3OperationCompleted Is Nothing) Then
                Me.UpdateFacturaEnviadoASAPR3OperationCompleted = AddressOf Me.OnUpdateFacturaEnviadoASAPR3OperationCompleted
            End If
            Me.InvokeAsync("UpdateFacturaEnviadoASAPR3", New Object() {NumFactura, CodCaja, CodApertura}, Me.UpdateFacturaEnviadoASAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises UpdateFacturaEnviadoASAPR3Completed, giving the handler the per-call userState
        ''' together with the reply or error.
        ''' </summary>
        Private Sub OnUpdateFacturaEnviadoASAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateFacturaEnviadoASAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdateFacturaEnviadoASAPR3Completed(Me, New UpdateFacturaEnviadoASAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The collections counterpart of GetFacturasHDRAIntegrarSAPR3, likewise taking no
        ''' parameters and returning a DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCOBROSHDRAIntegrarSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCOBROSHDRAIntegrarSAPR3() As System.Data.DataSet
            ' Sends an empty parameter list, as the empty array shows.
            Dim results() As Object = Me.Invoke("GetCOBROSHDRAIntegrarSAPR3", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetCOBROSHDRAIntegrarSAPR3Async()
            Me.GetCOBROSHDRAIntegrarSAPR3Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' The parameterless operation takes only the user state and caches its completion delegate
        ''' like the rest.
        ''' </summary>
        Public Overloads Sub GetCOBROSHDRAIntegrarSAPR3Async(ByVal userState As Object)
            If (Me.GetCOBROSHDRAIntegrarSAPR3OperationCompleted Is Nothing) Then
                Me.GetCOBROSHDRAIntegrarSAPR3OperationCompleted = AddressOf Me.OnGetCOBROSHDRAIntegrarSAPR3OperationCompleted
            End If
            Me.InvokeAsync("GetCOBROSHDRAIntegrarSAPR3", New Object(-1) {}, Me.GetCOBROSHDRAIntegrarSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Delivers the DataSet result through GetCOBROSHDRAIntegrarSAPR3Completed when a handler
        ''' listens.
        ''' </summary>
        Private Sub OnGetCOBROSHDRAIntegrarSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCOBROSHDRAIntegrarSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCOBROSHDRAIntegrarSAPR3Completed(Me, New GetCOBROSHDRAIntegrarSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the invoice listing but with a fourth filter, NFactura, appended last; its position
        ''' in the array must stay last.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoCobrosPorIntegrarSAPR3", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoCobrosPorIntegrarSAPR3(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NFactura As String) As System.Data.DataSet
            ' Four values are sent in declaration order, and the reply's first value is cast to
            ' DataSet.
            Dim results() As Object = Me.Invoke("GetListadoCobrosPorIntegrarSAPR3", New Object() {NDocumento, CodCaja, CodApertura, NFactura})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetListadoCobrosPorIntegrarSAPR3Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NFactura As String)
            Me.GetListadoCobrosPorIntegrarSAPR3Async(NDocumento, CodCaja, CodApertura, NFactura, Nothing)
        End Sub
        
        ''' <summary>
        ''' Adds userState after the four filters and caches the completion delegate on first use.
        ''' </summary>
        Public Overloads Sub GetListadoCobrosPorIntegrarSAPR3Async(ByVal NDocumento As String, ByVal CodCaja As String, ByVal CodApertura As String, ByVal NFactura As String, ByVal userState As Object)
            If (Me.GetListadoCobrosPorIntegrarSAPR3OperationCompleted Is Nothing) Then
                Me.GetListadoCobrosPorIntegrarSAPR3OperationCompleted = AddressOf Me.OnGetListadoCobrosPorIntegrarSAPR3OperationCompleted
            End If
            Me.InvokeAsync("GetListadoCobrosPorIntegrarSAPR3", New Object() {NDocumento, CodCaja, CodApertura, NFactura}, Me.GetListadoCobrosPorIntegrarSAPR3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetListadoCobrosPorIntegrarSAPR3Completed with the library's outcome, copied
        ''' field for field.
        ''' </summary>
        Private Sub OnGetListadoCobrosPorIntegrarSAPR3OperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListadoCobrosPorIntegrarSAPR3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetListadoCobrosPorIntegrarSAPR3Completed(Me, New GetListadoCobrosPorIntegrarSAPR3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no input and returns one string; an empty reply value comes back as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetCuentaIGTF", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCuentaIGTF() As String
            ' The empty array means the request element has no parameters.
            Dim results() As Object = Me.Invoke("GetCuentaIGTF", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state to the overload below.
        ''' </summary>
        Public Overloads Sub GetCuentaIGTFAsync()
            Me.GetCuentaIGTFAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy pattern: on first use the field is bound to
        ''' OnGetCuentaIGTFOperationCompleted and then reused.
        ''' </summary>
        Public Overloads Sub GetCuentaIGTFAsync(ByVal userState As Object)
            If (Me.GetCuentaIGTFOperationCompleted Is Nothing) Then
                Me.GetCuentaIGTFOperationCompleted = AddressOf Me.OnGetCuentaIGTFOperationCompleted
            End If
            ' Queues the call and returns at once. The result is reported through the delegate
            ' stored in GetCuentaIGTFOperationCompleted.
            Me.InvokeAsync("GetCuentaIGTF", New Object(-1) {}, Me.GetCuentaIGTFOperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
