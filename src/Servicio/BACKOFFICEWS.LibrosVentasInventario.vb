' Client-side SOAP calls for remote reports: sales books, the cash-register settings used by the
' sales book, inventory books, VAT withholding refunds, items without movement, stock audits,
' price lists and stock listings. Most operations come as a blocking function plus a pair of
' event-based asynchronous overloads. The blocking function hands an ordered argument array to the
' base class Invoke and casts element 0 of the reply. The asynchronous overload creates its
' operation's completion delegate on first use and passes it to InvokeAsync; that delegate's
' handler wraps the base class's completion data in a typed event. Option Strict Off means the
' reply casts are checked only at run time.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetLibrodeVentas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLibrodeVentas(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal FormatoFacturacion As String, ByVal Sucursal As String) As System.Data.DataSet
            ' Invoke writes these values, in array order, as children of a wrapper element named
            ' after the operation. The order must match this function's parameters: swapping
            ' FechaInicio and FechaFin would send the end date as the start. The string must equal
            ' this function's name, because the base class finds the SOAP metadata by it.
            Dim results() As Object = Me.Invoke("GetLibrodeVentas", New Object() {FechaInicio, FechaFin, FormatoFacturacion, Sucursal})
            ' Element 0 of the reply array is the return value, and there are no out parameters. A
            ' SOAP fault or transport failure throws from Invoke before this cast runs. An empty
            ' return gives Nothing, and any other type throws InvalidCastException.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLibrodeVentasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal FormatoFacturacion As String, ByVal Sucursal As String)
            ' Passing Nothing as userState lets callers who never cancel or tell calls apart skip
            ' the extra argument.
            Me.GetLibrodeVentasAsync(FechaInicio, FechaFin, FormatoFacturacion, Sucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLibrodeVentasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal FormatoFacturacion As String, ByVal Sucursal As String, ByVal userState As Object)
            ' The delegate is built once, on the first asynchronous call, and reused by every
            ' later call to this operation on the same instance.
            If (Me.GetLibrodeVentasOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so completions are raised as
                ' events of the proxy that started them.
                Me.GetLibrodeVentasOperationCompleted = AddressOf Me.OnGetLibrodeVentasOperationCompleted
            End If
            ' InvokeAsync returns at once. The delegate is posted back through the synchronization
            ' context captured at this call, so a UI caller gets the event on its own thread.
            ' userState is handed back unchanged in the event arguments and is also the key
            ' CancelAsync uses.
            Me.InvokeAsync("GetLibrodeVentas", New Object() {FechaInicio, FechaFin, FormatoFacturacion, Sucursal}, Me.GetLibrodeVentasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is always the InvokeCompletedEventArgs that InvokeAsync built. It carries the reply
        ''' array, any exception, the cancel flag and the caller's userState.
        ''' </summary>
        Private Sub OnGetLibrodeVentasOperationCompleted(ByVal arg As Object)
            ' GetLibrodeVentasCompletedEvent is the backing field VB creates for the event. When
            ' no handler is attached, the result is dropped without casting or allocating, and a
            ' failed call then goes unnoticed.
            If (Not (Me.GetLibrodeVentasCompletedEvent) Is Nothing) Then
                ' The cast cannot fail for callbacks scheduled by InvokeAsync, the only place this
                ' handler is registered.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The results array is passed on as it is. When Error is set or Cancelled is true,
                ' reading the typed result from the event arguments is not meaningful.
                RaiseEvent GetLibrodeVentasCompleted(Me, New GetLibrodeVentasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetLibrodeVentasGeneralByParametros", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLibrodeVentasGeneralByParametros(ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' This operation takes only a date range, so the array has two elements in the order
            ' start, end.
            Dim results() As Object = Me.Invoke("GetLibrodeVentasGeneralByParametros", New Object() {FechaInicio, FechaFin})
            ' Returns the report DataSet, or Nothing if the service sent no value; faults have
            ' already thrown inside Invoke.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLibrodeVentasGeneralByParametrosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date)
            ' Forwards with a Nothing userState, so a caller can tell this call apart from others
            ' only by the order of events.
            Me.GetLibrodeVentasGeneralByParametrosAsync(FechaInicio, FechaFin, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLibrodeVentasGeneralByParametrosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            ' Creating the delegate lazily avoids building one for each of the many operations
            ' when most are never called asynchronously.
            If (Me.GetLibrodeVentasGeneralByParametrosOperationCompleted Is Nothing) Then
                ' Binds the completion to the handler just below for this instance.
                Me.GetLibrodeVentasGeneralByParametrosOperationCompleted = AddressOf Me.OnGetLibrodeVentasGeneralByParametrosOperationCompleted
            End If
            ' Same two-element argument array as the blocking call; the reply arrives later
            ' through the completion delegate instead of the return value.
            Me.InvokeAsync("GetLibrodeVentasGeneralByParametros", New Object() {FechaInicio, FechaFin}, Me.GetLibrodeVentasGeneralByParametrosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs on the context captured by InvokeAsync and turns the base class's completion data
        ''' into the typed event.
        ''' </summary>
        Private Sub OnGetLibrodeVentasGeneralByParametrosOperationCompleted(ByVal arg As Object)
            ' Skips all work when nothing is subscribed to
            ' GetLibrodeVentasGeneralByParametrosCompleted.
            If (Not (Me.GetLibrodeVentasGeneralByParametrosCompletedEvent) Is Nothing) Then
                ' Unboxes the completion data that InvokeAsync produced for this operation.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are copied across so subscribers can check for
                ' failure before reading the result.
                RaiseEvent GetLibrodeVentasGeneralByParametrosCompleted(Me, New GetLibrodeVentasGeneralByParametrosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetParametrizacionCajaLibrodeVentas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetParametrizacionCajaLibrodeVentas(ByVal FechaInicio As Date, ByVal FechaFin As Date) As System.Data.DataSet
            ' Reads the register-to-sales-book settings for the given date range; FechaInicio goes
            ' first, FechaFin second.
            Dim results() As Object = Me.Invoke("GetParametrizacionCajaLibrodeVentas", New Object() {FechaInicio, FechaFin})
            ' The DataSet is the return value at index 0; nothing else is returned.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetParametrizacionCajaLibrodeVentasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date)
            ' Convenience overload without a user token.
            Me.GetParametrizacionCajaLibrodeVentasAsync(FechaInicio, FechaFin, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetParametrizacionCajaLibrodeVentasAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal userState As Object)
            ' Each operation has its own delegate field, so completions of different operations
            ' never reach the wrong handler.
            If (Me.GetParametrizacionCajaLibrodeVentasOperationCompleted Is Nothing) Then
                ' Created once, then reused by every later asynchronous read of this operation.
                Me.GetParametrizacionCajaLibrodeVentasOperationCompleted = AddressOf Me.OnGetParametrizacionCajaLibrodeVentasOperationCompleted
            End If
            ' Starts the request and returns at once; the result is delivered through
            ' GetParametrizacionCajaLibrodeVentasCompleted.
            Me.InvokeAsync("GetParametrizacionCajaLibrodeVentas", New Object() {FechaInicio, FechaFin}, Me.GetParametrizacionCajaLibrodeVentasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the settings read; invoked only through the delegate set up in
        ''' the asynchronous overload above.
        ''' </summary>
        Private Sub OnGetParametrizacionCajaLibrodeVentasOperationCompleted(ByVal arg As Object)
            ' No subscribers means no event and no result handling.
            If (Not (Me.GetParametrizacionCajaLibrodeVentasCompletedEvent) Is Nothing) Then
                ' The completion object always comes from InvokeAsync, so this cast matches.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw results array on; the typed event arguments read the DataSet from
                ' it.
                RaiseEvent GetParametrizacionCajaLibrodeVentasCompleted(Me, New GetParametrizacionCajaLibrodeVentasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateOrUpdateParametrizacionCajaLibrodeVentas", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateOrUpdateParametrizacionCajaLibrodeVentas(ByVal DatosCajasLibro As System.Data.DataTable) As String
            ' The DataTable travels as the only argument and is written to XML by the serializer;
            ' a table whose TableName is empty cannot be written, so Invoke throws before anything
            ' is sent.
            Dim results() As Object = Me.Invoke("CreateOrUpdateParametrizacionCajaLibrodeVentas", New Object() {DatosCajasLibro})
            ' The service's reply is a single string, cast from index 0; Nothing if the service
            ' returned no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateOrUpdateParametrizacionCajaLibrodeVentasAsync(ByVal DatosCajasLibro As System.Data.DataTable)
            ' Overload for callers that need no user token when saving the settings.
            Me.CreateOrUpdateParametrizacionCajaLibrodeVentasAsync(DatosCajasLibro, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateOrUpdateParametrizacionCajaLibrodeVentasAsync(ByVal DatosCajasLibro As System.Data.DataTable, ByVal userState As Object)
            ' Lazily creates the delegate for the save operation the first time it runs
            ' asynchronously.
            If (Me.CreateOrUpdateParametrizacionCajaLibrodeVentasOperationCompleted Is Nothing) Then
                ' Points the delegate at the completion handler below.
                Me.CreateOrUpdateParametrizacionCajaLibrodeVentasOperationCompleted = AddressOf Me.OnCreateOrUpdateParametrizacionCajaLibrodeVentasOperationCompleted
            End If
            ' The table is serialized when the request is built, so changes to DatosCajasLibro
            ' made after this call returns should not be assumed to reach the service.
            Me.InvokeAsync("CreateOrUpdateParametrizacionCajaLibrodeVentas", New Object() {DatosCajasLibro}, Me.CreateOrUpdateParametrizacionCajaLibrodeVentasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the save-completed event with the string reply, or with the error if the save
        ''' failed.
        ''' </summary>
        Private Sub OnCreateOrUpdateParametrizacionCajaLibrodeVentasOperationCompleted(ByVal arg As Object)
            ' Without subscribers, the outcome of an asynchronous save, including any error, is
            ' dropped.
            If (Not (Me.CreateOrUpdateParametrizacionCajaLibrodeVentasCompletedEvent) Is Nothing) Then
                ' Recovers the base class's completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers must check Error before trusting the reply string, since a failed or
                ' cancelled save still raises this event.
                RaiseEvent CreateOrUpdateParametrizacionCajaLibrodeVentasCompleted(Me, New CreateOrUpdateParametrizacionCajaLibrodeVentasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetLibrodeInventario", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLibrodeInventario(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodAlmacen As String) As System.Data.DataSet
            ' Three arguments in order: start date, end date, warehouse code. A Nothing CodAlmacen
            ' is still sent in its slot; how the service treats it depends on the service.
            Dim results() As Object = Me.Invoke("GetLibrodeInventario", New Object() {FechaInicio, FechaFin, CodAlmacen})
            ' Returns the inventory book DataSet from index 0 of the reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLibrodeInventarioAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodAlmacen As String)
            ' Forwards with a Nothing userState.
            Me.GetLibrodeInventarioAsync(FechaInicio, FechaFin, CodAlmacen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLibrodeInventarioAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodAlmacen As String, ByVal userState As Object)
            ' First asynchronous use of this operation creates its delegate; later uses find it
            ' set and skip this.
            If (Me.GetLibrodeInventarioOperationCompleted Is Nothing) Then
                ' Binds the inventory-book completion handler.
                Me.GetLibrodeInventarioOperationCompleted = AddressOf Me.OnGetLibrodeInventarioOperationCompleted
            End If
            ' The argument array must keep the same order as the blocking call, since both go
            ' through the same SOAP operation.
            Me.InvokeAsync("GetLibrodeInventario", New Object() {FechaInicio, FechaFin, CodAlmacen}, Me.GetLibrodeInventarioOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the completion of an asynchronous inventory-book request into the typed event.
        ''' </summary>
        Private Sub OnGetLibrodeInventarioOperationCompleted(ByVal arg As Object)
            ' Returns at once when no handler is attached.
            If (Not (Me.GetLibrodeInventarioCompletedEvent) Is Nothing) Then
                ' Unboxes the completion object from InvokeAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Carries results, error, cancel flag and userState through to subscribers.
                RaiseEvent GetLibrodeInventarioCompleted(Me, New GetLibrodeInventarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetLibrodeInventarioByParametros", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLibrodeInventarioByParametros(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodAlmacen As String) As System.Data.DataSet
            ' Same argument shape as GetLibrodeInventario, but calls a separate remote operation,
            ' so the operation name string is what tells the two apart.
            Dim results() As Object = Me.Invoke("GetLibrodeInventarioByParametros", New Object() {FechaInicio, FechaFin, CodAlmacen})
            ' Casts the reply's first element to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLibrodeInventarioByParametrosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodAlmacen As String)
            ' User-token-free overload that delegates to the full one.
            Me.GetLibrodeInventarioByParametrosAsync(FechaInicio, FechaFin, CodAlmacen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLibrodeInventarioByParametrosAsync(ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal CodAlmacen As String, ByVal userState As Object)
            ' Lazy, one-time creation of this operation's completion delegate.
            If (Me.GetLibrodeInventarioByParametrosOperationCompleted Is Nothing) Then
                ' Binds the handler declared just below.
                Me.GetLibrodeInventarioByParametrosOperationCompleted = AddressOf Me.OnGetLibrodeInventarioByParametrosOperationCompleted
            End If
            ' Sends the three values in the order start, end, warehouse code.
            Me.InvokeAsync("GetLibrodeInventarioByParametros", New Object() {FechaInicio, FechaFin, CodAlmacen}, Me.GetLibrodeInventarioByParametrosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the parameterized inventory-book request.
        ''' </summary>
        Private Sub OnGetLibrodeInventarioByParametrosOperationCompleted(ByVal arg As Object)
            ' The typed event is raised only if someone listens.
            If (Not (Me.GetLibrodeInventarioByParametrosCompletedEvent) Is Nothing) Then
                ' The argument is the completion data that InvokeAsync produced.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards everything InvokeAsync reported to subscribers.
                RaiseEvent GetLibrodeInventarioByParametrosCompleted(Me, New GetLibrodeInventarioByParametrosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetReporteReintegroRetencionIVA", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReporteReintegroRetencionIVA(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Estatus As String, ByVal LoteOperacion As String) As System.Data.DataSet
            ' Five arguments, with the register code first and the dates in second and third
            ' place, unlike the date-first operations above; keep this order when changing the
            ' call.
            Dim results() As Object = Me.Invoke("GetReporteReintegroRetencionIVA", New Object() {CodCaja, FechaInicio, FechaFin, Estatus, LoteOperacion})
            ' Returns the refund report DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetReporteReintegroRetencionIVAAsync(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Estatus As String, ByVal LoteOperacion As String)
            ' Passes Nothing as userState along with all five report arguments.
            Me.GetReporteReintegroRetencionIVAAsync(CodCaja, FechaInicio, FechaFin, Estatus, LoteOperacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetReporteReintegroRetencionIVAAsync(ByVal CodCaja As String, ByVal FechaInicio As Date, ByVal FechaFin As Date, ByVal Estatus As String, ByVal LoteOperacion As String, ByVal userState As Object)
            ' Creates this operation's delegate only once per proxy instance.
            If (Me.GetReporteReintegroRetencionIVAOperationCompleted Is Nothing) Then
                ' Binds the refund-report completion handler.
                Me.GetReporteReintegroRetencionIVAOperationCompleted = AddressOf Me.OnGetReporteReintegroRetencionIVAOperationCompleted
            End If
            ' Sends the same five values, in the same order, as the blocking call.
            Me.InvokeAsync("GetReporteReintegroRetencionIVA", New Object() {CodCaja, FechaInicio, FechaFin, Estatus, LoteOperacion}, Me.GetReporteReintegroRetencionIVAOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Handles completion of the refund report request.
        ''' </summary>
        Private Sub OnGetReporteReintegroRetencionIVAOperationCompleted(ByVal arg As Object)
            ' Skipped when GetReporteReintegroRetencionIVACompleted has no subscribers.
            If (Not (Me.GetReporteReintegroRetencionIVACompletedEvent) Is Nothing) Then
                ' Casts the completion object back to its concrete type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the event with the raw results so the event arguments can expose the
                ' DataSet.
                RaiseEvent GetReporteReintegroRetencionIVACompleted(Me, New GetReporteReintegroRetencionIVACompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosSinMovimientoEstructura", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosSinMovimientoEstructura(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal GrpArticulo As String) As System.Data.DataSet
            ' Sends start date, end date and item group; the end parameter is named FechaFinal
            ' here rather than FechaFin.
            Dim results() As Object = Me.Invoke("GetArticulosSinMovimientoEstructura", New Object() {FechaInicio, FechaFinal, GrpArticulo})
            ' Returns the DataSet at index 0.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticulosSinMovimientoEstructuraAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal GrpArticulo As String)
            ' Overload without a user token.
            Me.GetArticulosSinMovimientoEstructuraAsync(FechaInicio, FechaFinal, GrpArticulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosSinMovimientoEstructuraAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal GrpArticulo As String, ByVal userState As Object)
            ' One-time delegate creation for this operation.
            If (Me.GetArticulosSinMovimientoEstructuraOperationCompleted Is Nothing) Then
                ' Binds the completion handler for the structure query.
                Me.GetArticulosSinMovimientoEstructuraOperationCompleted = AddressOf Me.OnGetArticulosSinMovimientoEstructuraOperationCompleted
            End If
            ' Arguments go in the order start, end, item group, matching the blocking form.
            Me.InvokeAsync("GetArticulosSinMovimientoEstructura", New Object() {FechaInicio, FechaFinal, GrpArticulo}, Me.GetArticulosSinMovimientoEstructuraOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the structure query of items without movement.
        ''' </summary>
        Private Sub OnGetArticulosSinMovimientoEstructuraOperationCompleted(ByVal arg As Object)
            ' No subscribers, no event.
            If (Not (Me.GetArticulosSinMovimientoEstructuraCompletedEvent) Is Nothing) Then
                ' Unboxes the completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps results, error, cancel flag and userState into the typed event arguments.
                RaiseEvent GetArticulosSinMovimientoEstructuraCompleted(Me, New GetArticulosSinMovimientoEstructuraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetArticulosSinMovimiento", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetArticulosSinMovimiento(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal GrpArticulo As String, ByVal Categoria As String) As System.Data.DataSet
            ' Same as the structure query plus a fourth argument, Categoria, sent last.
            Dim results() As Object = Me.Invoke("GetArticulosSinMovimiento", New Object() {FechaInicio, FechaFinal, GrpArticulo, Categoria})
            ' Returns the DataSet from the reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetArticulosSinMovimientoAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal GrpArticulo As String, ByVal Categoria As String)
            ' Forwards the four filters with a Nothing userState.
            Me.GetArticulosSinMovimientoAsync(FechaInicio, FechaFinal, GrpArticulo, Categoria, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetArticulosSinMovimientoAsync(ByVal FechaInicio As Date, ByVal FechaFinal As Date, ByVal GrpArticulo As String, ByVal Categoria As String, ByVal userState As Object)
            ' Lazy one-time creation of this operation's delegate.
            If (Me.GetArticulosSinMovimientoOperationCompleted Is Nothing) Then
                ' Binds the matching completion handler.
                Me.GetArticulosSinMovimientoOperationCompleted = AddressOf Me.OnGetArticulosSinMovimientoOperationCompleted
            End If
            ' Starts the request and returns at once; the result arrives through
            ' GetArticulosSinMovimientoCompleted.
            Me.InvokeAsync("GetArticulosSinMovimiento", New Object() {FechaInicio, FechaFinal, GrpArticulo, Categoria}, Me.GetArticulosSinMovimientoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the items-without-movement query.
        ''' </summary>
        Private Sub OnGetArticulosSinMovimientoOperationCompleted(ByVal arg As Object)
            ' Drops the result when no handler is attached.
            If (Not (Me.GetArticulosSinMovimientoCompletedEvent) Is Nothing) Then
                ' The completion object from InvokeAsync, cast to its known type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completion event.
                RaiseEvent GetArticulosSinMovimientoCompleted(Me, New GetArticulosSinMovimientoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAuditoriaStockNew", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAuditoriaStockNew(ByVal CodArticulo As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoAlmacen As String) As System.Data.DataSet
            ' The item code goes first and the warehouse code last, with the date range between
            ' them.
            Dim results() As Object = Me.Invoke("GetAuditoriaStockNew", New Object() {CodArticulo, FechaDesde, FechaHasta, CodigoAlmacen})
            ' Returns the stock audit DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAuditoriaStockNewAsync(ByVal CodArticulo As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoAlmacen As String)
            ' Overload that supplies a Nothing userState.
            Me.GetAuditoriaStockNewAsync(CodArticulo, FechaDesde, FechaHasta, CodigoAlmacen, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAuditoriaStockNewAsync(ByVal CodArticulo As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal CodigoAlmacen As String, ByVal userState As Object)
            ' First asynchronous call creates this operation's delegate.
            If (Me.GetAuditoriaStockNewOperationCompleted Is Nothing) Then
                ' Binds the stock-audit completion handler.
                Me.GetAuditoriaStockNewOperationCompleted = AddressOf Me.OnGetAuditoriaStockNewOperationCompleted
            End If
            ' The argument order must stay item, from-date, to-date, warehouse.
            Me.InvokeAsync("GetAuditoriaStockNew", New Object() {CodArticulo, FechaDesde, FechaHasta, CodigoAlmacen}, Me.GetAuditoriaStockNewOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the stock audit request.
        ''' </summary>
        Private Sub OnGetAuditoriaStockNewOperationCompleted(ByVal arg As Object)
            ' Skips event raising with no subscribers.
            If (Not (Me.GetAuditoriaStockNewCompletedEvent) Is Nothing) Then
                ' Recovers the completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes all completion data to subscribers.
                RaiseEvent GetAuditoriaStockNewCompleted(Me, New GetAuditoriaStockNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAuditoriaPorDocumentosStock", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAuditoriaPorDocumentosStock(ByVal DocNum As String, ByVal ObjType As String, ByVal TipoDoc As String, ByVal TipoDocCancel As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date) As System.Data.DataSet
            ' Six arguments: four document filters and then the date range. The element count and
            ' order must match the operation exactly, since the values are matched to the wrapped
            ' request by position.
            Dim results() As Object = Me.Invoke("GetAuditoriaPorDocumentosStock", New Object() {DocNum, ObjType, TipoDoc, TipoDocCancel, FechaDesde, FechaHasta})
            ' Returns the DataSet from the reply.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAuditoriaPorDocumentosStockAsync(ByVal DocNum As String, ByVal ObjType As String, ByVal TipoDoc As String, ByVal TipoDocCancel As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date)
            ' Forwards all six filters with a Nothing userState.
            Me.GetAuditoriaPorDocumentosStockAsync(DocNum, ObjType, TipoDoc, TipoDocCancel, FechaDesde, FechaHasta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAuditoriaPorDocumentosStockAsync(ByVal DocNum As String, ByVal ObjType As String, ByVal TipoDoc As String, ByVal TipoDocCancel As String, ByVal FechaDesde As Date, ByVal FechaHasta As Date, ByVal userState As Object)
            ' Lazily builds this operation's delegate.
            If (Me.GetAuditoriaPorDocumentosStockOperationCompleted Is Nothing) Then
                ' Binds the matching completion handler.
                Me.GetAuditoriaPorDocumentosStockOperationCompleted = AddressOf Me.OnGetAuditoriaPorDocumentosStockOperationCompleted
            End If
            ' Sends the same six values as the blocking form.
            Me.InvokeAsync("GetAuditoriaPorDocumentosStock", New Object() {DocNum, ObjType, TipoDoc, TipoDocCancel, FechaDesde, FechaHasta}, Me.GetAuditoriaPorDocumentosStockOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the document-based stock audit.
        ''' </summary>
        Private Sub OnGetAuditoriaPorDocumentosStockOperationCompleted(ByVal arg As Object)
            ' Nothing to do when no one listens.
            If (Not (Me.GetAuditoriaPorDocumentosStockCompletedEvent) Is Nothing) Then
                ' Casts the completion object.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completion event with results and status.
                RaiseEvent GetAuditoriaPorDocumentosStockCompleted(Me, New GetAuditoriaPorDocumentosStockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTipoDocumentoAuditoriaStockAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTipoDocumentoAuditoriaStockAll() As System.Data.DataSet
            ' The operation takes no parameters; New Object(-1) {} is a zero-length array, so the
            ' wrapper element goes out empty.
            Dim results() As Object = Me.Invoke("GetTipoDocumentoAuditoriaStockAll", New Object(-1) {})
            ' Returns the list of document types as a DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTipoDocumentoAuditoriaStockAllAsync()
            ' Only userState can be given here, and this overload passes Nothing for it.
            Me.GetTipoDocumentoAuditoriaStockAllAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTipoDocumentoAuditoriaStockAllAsync(ByVal userState As Object)
            ' One-time delegate creation for this operation.
            If (Me.GetTipoDocumentoAuditoriaStockAllOperationCompleted Is Nothing) Then
                ' Binds the document-type completion handler.
                Me.GetTipoDocumentoAuditoriaStockAllOperationCompleted = AddressOf Me.OnGetTipoDocumentoAuditoriaStockAllOperationCompleted
            End If
            ' The empty argument array matches the blocking form.
            Me.InvokeAsync("GetTipoDocumentoAuditoriaStockAll", New Object(-1) {}, Me.GetTipoDocumentoAuditoriaStockAllOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the document-type list.
        ''' </summary>
        Private Sub OnGetTipoDocumentoAuditoriaStockAllOperationCompleted(ByVal arg As Object)
            ' Returns immediately when nothing is subscribed.
            If (Not (Me.GetTipoDocumentoAuditoriaStockAllCompletedEvent) Is Nothing) Then
                ' Unboxes the completion data.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed event.
                RaiseEvent GetTipoDocumentoAuditoriaStockAllCompleted(Me, New GetTipoDocumentoAuditoriaStockAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoPrecios", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoPrecios(ByVal CodigoAlmacen As String, ByVal CodListaPrecio As String) As System.Data.DataSet
            ' Sends the warehouse code first, then the price list code.
            Dim results() As Object = Me.Invoke("GetListadoPrecios", New Object() {CodigoAlmacen, CodListaPrecio})
            ' Returns the price list DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoPreciosAsync(ByVal CodigoAlmacen As String, ByVal CodListaPrecio As String)
            ' Forwards both codes with a Nothing userState.
            Me.GetListadoPreciosAsync(CodigoAlmacen, CodListaPrecio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetListadoPreciosAsync(ByVal CodigoAlmacen As String, ByVal CodListaPrecio As String, ByVal userState As Object)
            ' Lazily creates the price-list completion delegate.
            If (Me.GetListadoPreciosOperationCompleted Is Nothing) Then
                ' Binds the matching handler.
                Me.GetListadoPreciosOperationCompleted = AddressOf Me.OnGetListadoPreciosOperationCompleted
            End If
            ' Same two values, in the same order, as the blocking call.
            Me.InvokeAsync("GetListadoPrecios", New Object() {CodigoAlmacen, CodListaPrecio}, Me.GetListadoPreciosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for the price list request.
        ''' </summary>
        Private Sub OnGetListadoPreciosOperationCompleted(ByVal arg As Object)
            ' No event when no handler is attached.
            If (Not (Me.GetListadoPreciosCompletedEvent) Is Nothing) Then
                ' The completion object, cast to its concrete type.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion data in the typed event arguments.
                RaiseEvent GetListadoPreciosCompleted(Me, New GetListadoPreciosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetListadoExistencia", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListadoExistencia(ByVal TipoInv As String, ByVal CodigoAlmacen As String) As System.Data.DataSet
            ' Inventory type goes first and warehouse code second; the reverse of
            ' GetListadoPrecios, where the warehouse comes first.
            Dim results() As Object = Me.Invoke("GetListadoExistencia", New Object() {TipoInv, CodigoAlmacen})
            ' Returns the stock listing DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetListadoExistenciaAsync(ByVal TipoInv As String, ByVal CodigoAlmacen As String)
            ' Passes both filters on with a Nothing userState.
            Me.GetListadoExistenciaAsync(TipoInv, CodigoAlmacen, Nothing)
        End Sub
        
    End Class
    
End Namespace
