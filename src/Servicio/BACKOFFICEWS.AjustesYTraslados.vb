' Client-side SOAP proxy calls for inventory adjustment and goods-transfer operations on a remote
' web service, exposed as blocking calls and as event-based asynchronous overloads. A blocking
' call packs its arguments into an object array in parameter order, passes it to Invoke with the
' operation name, and casts the first element of the returned array to the declared result type. A
' short async overload forwards to the full one with no user state. The full overload lazily
' caches a completion delegate for its operation and hands it to InvokeAsync. When the request
' ends, the private completion method unwraps the InvokeCompletedEventArgs into that operation's
' typed event args and raises its public Completed event on this instance.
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
        Public Overloads Sub DeleteAjusteInventarioPreliminarByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' The completion delegate is created only on the first asynchronous call of this
            ' operation on this instance and is reused afterwards, so later calls do not allocate
            ' a fresh callback.
            If (Me.DeleteAjusteInventarioPreliminarByIdOperationCompleted Is Nothing) Then
                ' Binding to the private handler below is what turns the raw completion into the
                ' typed DeleteAjusteInventarioPreliminarByIdCompleted event; without it that event
                ' would never be raised.
                Me.DeleteAjusteInventarioPreliminarByIdOperationCompleted = AddressOf Me.OnDeleteAjusteInventarioPreliminarByIdOperationCompleted
            End If
            ' InvokeAsync returns at once. The operation name must match a method of this class
            ' carrying the SOAP method attribute, because the protocol reads the request shape
            ' from that method. userState comes back unchanged in the completion, so callers can
            ' tell concurrent calls apart.
            Me.InvokeAsync("DeleteAjusteInventarioPreliminarById", New Object() {NumDoc}, Me.DeleteAjusteInventarioPreliminarByIdOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous request finishes, whether it succeeded, failed or was
        ''' cancelled; arg is the completion object produced by the base protocol.
        ''' </summary>
        Private Sub OnDeleteAjusteInventarioPreliminarByIdOperationCompleted(ByVal arg As Object)
            ' VB generates the hidden field DeleteAjusteInventarioPreliminarByIdCompletedEvent for
            ' the event. It is Nothing when no handler is attached, and then the outcome,
            ' including any error, is dropped without notice.
            If (Not (Me.DeleteAjusteInventarioPreliminarByIdCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync reports completion with
                ' InvokeCompletedEventArgs; Results is the same object array the blocking call
                ' would have received.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged, so a handler needs to
                ' check Error and Cancelled before reading the result.
                RaiseEvent DeleteAjusteInventarioPreliminarByIdCompleted(Me, New DeleteAjusteInventarioPreliminarByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificacionSerial_Articulo_AjusteInventarioPreliminar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificacionSerial_Articulo_AjusteInventarioPreliminar(ByVal CodArticulo As String, ByVal Serial As String) As System.Data.DataSet
            ' Arguments must stay in the order CodArticulo, Serial, since the serializer maps them
            ' to request elements by position. A SOAP fault returned by the server surfaces here
            ' as an exception thrown by Invoke.
            Dim results() As Object = Me.Invoke("GetVerificacionSerial_Articulo_AjusteInventarioPreliminar", New Object() {CodArticulo, Serial})
            ' results(0) holds the operation's return value. CType yields Nothing if the response
            ' carried no DataSet, so callers should test for Nothing before reading tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionSerial_Articulo_AjusteInventarioPreliminarAsync(ByVal CodArticulo As String, ByVal Serial As String)
            ' Convenience overload with no user state, so its completion cannot be matched to this
            ' particular call by state.
            Me.GetVerificacionSerial_Articulo_AjusteInventarioPreliminarAsync(CodArticulo, Serial, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionSerial_Articulo_AjusteInventarioPreliminarAsync(ByVal CodArticulo As String, ByVal Serial As String, ByVal userState As Object)
            ' The cached delegate field is shared by every asynchronous call to this operation on
            ' this instance; it is filled once and never cleared here.
            If (Me.GetVerificacionSerial_Articulo_AjusteInventarioPreliminarOperationCompleted Is Nothing) Then
                Me.GetVerificacionSerial_Articulo_AjusteInventarioPreliminarOperationCompleted = AddressOf Me.OnGetVerificacionSerial_Articulo_AjusteInventarioPreliminarOperationCompleted
            End If
            ' Several calls may be pending at once; they share the delegate, but each completion
            ' carries its own userState.
            Me.InvokeAsync("GetVerificacionSerial_Articulo_AjusteInventarioPreliminar", New Object() {CodArticulo, Serial}, Me.GetVerificacionSerial_Articulo_AjusteInventarioPreliminarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerificacionSerial_Articulo_AjusteInventarioPreliminarOperationCompleted(ByVal arg As Object)
            ' With no subscriber, the verification DataSet produced by a finished call is
            ' discarded.
            If (Not (Me.GetVerificacionSerial_Articulo_AjusteInventarioPreliminarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap Results, whose first element is the DataSet the server
                ' returned for the serial check.
                RaiseEvent GetVerificacionSerial_Articulo_AjusteInventarioPreliminarCompleted(Me, New GetVerificacionSerial_Articulo_AjusteInventarioPreliminarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificacionIMEI_Articulo_AjusteInventarioPreliminar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificacionIMEI_Articulo_AjusteInventarioPreliminar(ByVal CodArticulo As String, ByVal IMEI As String) As System.Data.DataSet
            ' Same request shape as the serial check, except the second element is the IMEI value;
            ' the order must match the parameter list.
            Dim results() As Object = Me.Invoke("GetVerificacionIMEI_Articulo_AjusteInventarioPreliminar", New Object() {CodArticulo, IMEI})
            ' The cast follows the same rule as the other DataSet calls: a missing result becomes
            ' Nothing rather than an empty DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarAsync(ByVal CodArticulo As String, ByVal IMEI As String)
            ' Forwards with Nothing as user state.
            Me.GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarAsync(CodArticulo, IMEI, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarAsync(ByVal CodArticulo As String, ByVal IMEI As String, ByVal userState As Object)
            ' Lazy one-time binding of the IMEI completion callback for this instance.
            If (Me.GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarOperationCompleted Is Nothing) Then
                Me.GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarOperationCompleted = AddressOf Me.OnGetVerificacionIMEI_Articulo_AjusteInventarioPreliminarOperationCompleted
            End If
            ' The argument array must mirror the blocking call's array exactly, or the
            ' asynchronous request would be serialized differently from the synchronous one.
            Me.InvokeAsync("GetVerificacionIMEI_Articulo_AjusteInventarioPreliminar", New Object() {CodArticulo, IMEI}, Me.GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerificacionIMEI_Articulo_AjusteInventarioPreliminarOperationCompleted(ByVal arg As Object)
            ' Checks the VB-generated event field; no handlers means no notification and no error
            ' report.
            If (Not (Me.GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results, Error, Cancelled and UserState into the IMEI-specific args type.
                RaiseEvent GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarCompleted(Me, New GetVerificacionIMEI_Articulo_AjusteInventarioPreliminarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextCodAjusteInventario", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextCodAjusteInventario() As String
            ' New Object(-1) {} is a zero-length array, because this operation takes no
            ' parameters.
            Dim results() As Object = Me.Invoke("GetNextCodAjusteInventario", New Object(-1) {})
            ' The return value is a String; a nil response casts to Nothing, so callers that build
            ' on the returned code should check for it.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextCodAjusteInventarioAsync()
            ' Parameterless convenience form; forwards with no user state.
            Me.GetNextCodAjusteInventarioAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextCodAjusteInventarioAsync(ByVal userState As Object)
            ' The delegate is cached per operation, so this field is independent of the ones used
            ' by the other calls.
            If (Me.GetNextCodAjusteInventarioOperationCompleted Is Nothing) Then
                Me.GetNextCodAjusteInventarioOperationCompleted = AddressOf Me.OnGetNextCodAjusteInventarioOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking call.
            Me.InvokeAsync("GetNextCodAjusteInventario", New Object(-1) {}, Me.GetNextCodAjusteInventarioOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextCodAjusteInventarioOperationCompleted(ByVal arg As Object)
            ' If nothing listens, the returned code from the asynchronous call is lost.
            If (Not (Me.GetNextCodAjusteInventarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args expose the returned String through Results, whose first element
                ' is that String.
                RaiseEvent GetNextCodAjusteInventarioCompleted(Me, New GetNextCodAjusteInventarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAjusteInventarioLineSelect", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAjusteInventarioLineSelect(ByVal CodAjuste As String) As System.Data.DataSet
            ' Single argument CodAjuste, sent as the only element of the request array.
            Dim results() As Object = Me.Invoke("GetAjusteInventarioLineSelect", New Object() {CodAjuste})
            ' Cast of the first result to DataSet; Nothing if the server returned none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAjusteInventarioLineSelectAsync(ByVal CodAjuste As String)
            ' Forwards to the full overload with no user state.
            Me.GetAjusteInventarioLineSelectAsync(CodAjuste, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAjusteInventarioLineSelectAsync(ByVal CodAjuste As String, ByVal userState As Object)
            ' First asynchronous call of this operation binds the completion handler; later calls
            ' reuse it.
            If (Me.GetAjusteInventarioLineSelectOperationCompleted Is Nothing) Then
                Me.GetAjusteInventarioLineSelectOperationCompleted = AddressOf Me.OnGetAjusteInventarioLineSelectOperationCompleted
            End If
            ' Arguments must match the blocking overload so both paths send the same request.
            Me.InvokeAsync("GetAjusteInventarioLineSelect", New Object() {CodAjuste}, Me.GetAjusteInventarioLineSelectOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAjusteInventarioLineSelectOperationCompleted(ByVal arg As Object)
            ' No subscriber means the line DataSet is dropped.
            If (Not (Me.GetAjusteInventarioLineSelectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The arguments from the base completion are carried over one-for-one into the
                ' typed args.
                RaiseEvent GetAjusteInventarioLineSelectCompleted(Me, New GetAjusteInventarioLineSelectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAjusteInventarioLineSelectRowNewERP", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAjusteInventarioLineSelectRowNewERP(ByVal CodAjuste As String) As System.Data.DataSet
            ' Same single-argument shape as GetAjusteInventarioLineSelect but a distinct server
            ' operation, so the name string must not be shared between them.
            Dim results() As Object = Me.Invoke("GetAjusteInventarioLineSelectRowNewERP", New Object() {CodAjuste})
            ' First result element cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAjusteInventarioLineSelectRowNewERPAsync(ByVal CodAjuste As String)
            ' Forwards with no user state.
            Me.GetAjusteInventarioLineSelectRowNewERPAsync(CodAjuste, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAjusteInventarioLineSelectRowNewERPAsync(ByVal CodAjuste As String, ByVal userState As Object)
            If (Me.GetAjusteInventarioLineSelectRowNewERPOperationCompleted Is Nothing) Then
                ' Binds this operation's own completion handler; mixing up handlers between
                ' operations would raise the wrong typed event.
                Me.GetAjusteInventarioLineSelectRowNewERPOperationCompleted = AddressOf Me.OnGetAjusteInventarioLineSelectRowNewERPOperationCompleted
            End If
            ' Name string and argument array must stay in step with the blocking call above.
            Me.InvokeAsync("GetAjusteInventarioLineSelectRowNewERP", New Object() {CodAjuste}, Me.GetAjusteInventarioLineSelectRowNewERPOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAjusteInventarioLineSelectRowNewERPOperationCompleted(ByVal arg As Object)
            ' Raised only when at least one handler is attached.
            If (Not (Me.GetAjusteInventarioLineSelectRowNewERPCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the base completion data into this operation's typed args.
                RaiseEvent GetAjusteInventarioLineSelectRowNewERPCompleted(Me, New GetAjusteInventarioLineSelectRowNewERPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateAjusteInventarioSalida", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateAjusteInventarioSalida(ByVal Codigo As String, ByVal Fecha As String, ByVal Comentario As String, ByVal Tipo As String, ByVal CodigoAlmacen As String, ByVal IdSucursal As String, ByVal NomSucursal As String, ByVal Datos As System.Data.DataSet) As String
            ' Eight arguments in fixed order, from Codigo through Datos; Fecha travels as a
            ' String, so its format is whatever the caller supplies. The DataSet is serialized
            ' into the request body with the rest.
            Dim results() As Object = Me.Invoke("CreateUpdateAjusteInventarioSalida", New Object() {Codigo, Fecha, Comentario, Tipo, CodigoAlmacen, IdSucursal, NomSucursal, Datos})
            ' Returns the first result element as a String; Nothing if the server sent no value.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateAjusteInventarioSalidaAsync(ByVal Codigo As String, ByVal Fecha As String, ByVal Comentario As String, ByVal Tipo As String, ByVal CodigoAlmacen As String, ByVal IdSucursal As String, ByVal NomSucursal As String, ByVal Datos As System.Data.DataSet)
            ' Passes all eight arguments through unchanged and adds Nothing as user state.
            Me.CreateUpdateAjusteInventarioSalidaAsync(Codigo, Fecha, Comentario, Tipo, CodigoAlmacen, IdSucursal, NomSucursal, Datos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateAjusteInventarioSalidaAsync(ByVal Codigo As String, ByVal Fecha As String, ByVal Comentario As String, ByVal Tipo As String, ByVal CodigoAlmacen As String, ByVal IdSucursal As String, ByVal NomSucursal As String, ByVal Datos As System.Data.DataSet, ByVal userState As Object)
            ' Lazy binding of the completion callback for this operation.
            If (Me.CreateUpdateAjusteInventarioSalidaOperationCompleted Is Nothing) Then
                Me.CreateUpdateAjusteInventarioSalidaOperationCompleted = AddressOf Me.OnCreateUpdateAjusteInventarioSalidaOperationCompleted
            End If
            ' The array must list the eight arguments in the same order as the blocking call,
            ' since position decides which request element each fills.
            Me.InvokeAsync("CreateUpdateAjusteInventarioSalida", New Object() {Codigo, Fecha, Comentario, Tipo, CodigoAlmacen, IdSucursal, NomSucursal, Datos}, Me.CreateUpdateAjusteInventarioSalidaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateAjusteInventarioSalidaOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the returned String and any error from the save are discarded.
            If (Not (Me.CreateUpdateAjusteInventarioSalidaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args carry the String result along with error and cancellation state.
                RaiseEvent CreateUpdateAjusteInventarioSalidaCompleted(Me, New CreateUpdateAjusteInventarioSalidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetAjusteInventarioAllNew", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAjusteInventarioAllNew() As System.Data.DataSet
            ' No parameters, so a zero-length argument array is sent.
            Dim results() As Object = Me.Invoke("GetAjusteInventarioAllNew", New Object(-1) {})
            ' Cast of the first result to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAjusteInventarioAllNewAsync()
            ' Forwards with no user state.
            Me.GetAjusteInventarioAllNewAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAjusteInventarioAllNewAsync(ByVal userState As Object)
            ' Binds the completion callback once per instance.
            If (Me.GetAjusteInventarioAllNewOperationCompleted Is Nothing) Then
                Me.GetAjusteInventarioAllNewOperationCompleted = AddressOf Me.OnGetAjusteInventarioAllNewOperationCompleted
            End If
            ' Uses the same empty array as the blocking form.
            Me.InvokeAsync("GetAjusteInventarioAllNew", New Object(-1) {}, Me.GetAjusteInventarioAllNewOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAjusteInventarioAllNewOperationCompleted(ByVal arg As Object)
            ' A list fetched with no handler attached is dropped.
            If (Not (Me.GetAjusteInventarioAllNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion data goes into the operation's typed args.
                RaiseEvent GetAjusteInventarioAllNewCompleted(Me, New GetAjusteInventarioAllNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetNextTrasladoCorrelativo", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNextTrasladoCorrelativo(ByVal Codsucursal As String) As String
            ' Codsucursal is the only argument sent.
            Dim results() As Object = Me.Invoke("GetNextTrasladoCorrelativo", New Object() {Codsucursal})
            ' Result is a String; Nothing if the server returned none.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNextTrasladoCorrelativoAsync(ByVal Codsucursal As String)
            ' Forwards with no user state.
            Me.GetNextTrasladoCorrelativoAsync(Codsucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNextTrasladoCorrelativoAsync(ByVal Codsucursal As String, ByVal userState As Object)
            ' Lazy binding of this operation's completion callback.
            If (Me.GetNextTrasladoCorrelativoOperationCompleted Is Nothing) Then
                Me.GetNextTrasladoCorrelativoOperationCompleted = AddressOf Me.OnGetNextTrasladoCorrelativoOperationCompleted
            End If
            ' Same one-element array as the blocking call.
            Me.InvokeAsync("GetNextTrasladoCorrelativo", New Object() {Codsucursal}, Me.GetNextTrasladoCorrelativoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNextTrasladoCorrelativoOperationCompleted(ByVal arg As Object)
            ' No subscriber means the returned value is discarded.
            If (Not (Me.GetNextTrasladoCorrelativoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion into the typed args for this operation.
                RaiseEvent GetNextTrasladoCorrelativoCompleted(Me, New GetNextTrasladoCorrelativoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTrasladoMercanciaById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTrasladoMercanciaById(ByVal NDocumento As String) As System.Data.DataSet
            ' NDocumento is sent as the sole request element.
            Dim results() As Object = Me.Invoke("GetTrasladoMercanciaById", New Object() {NDocumento})
            ' First result cast to DataSet; Nothing if absent.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTrasladoMercanciaByIdAsync(ByVal NDocumento As String)
            ' Forwards with no user state.
            Me.GetTrasladoMercanciaByIdAsync(NDocumento, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTrasladoMercanciaByIdAsync(ByVal NDocumento As String, ByVal userState As Object)
            ' Completion delegate created on first use only.
            If (Me.GetTrasladoMercanciaByIdOperationCompleted Is Nothing) Then
                Me.GetTrasladoMercanciaByIdOperationCompleted = AddressOf Me.OnGetTrasladoMercanciaByIdOperationCompleted
            End If
            ' Argument array identical to the blocking form.
            Me.InvokeAsync("GetTrasladoMercanciaById", New Object() {NDocumento}, Me.GetTrasladoMercanciaByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTrasladoMercanciaByIdOperationCompleted(ByVal arg As Object)
            ' Raised only if a handler is attached.
            If (Not (Me.GetTrasladoMercanciaByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Base completion fields copied into the typed args.
                RaiseEvent GetTrasladoMercanciaByIdCompleted(Me, New GetTrasladoMercanciaByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetTrasladoMercanciaSelectAll", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTrasladoMercanciaSelectAll(ByVal CodSucursal As String) As System.Data.DataSet
            ' CodSucursal is the sole argument.
            Dim results() As Object = Me.Invoke("GetTrasladoMercanciaSelectAll", New Object() {CodSucursal})
            ' First result cast to DataSet.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetTrasladoMercanciaSelectAllAsync(ByVal CodSucursal As String)
            ' Forwards with no user state.
            Me.GetTrasladoMercanciaSelectAllAsync(CodSucursal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetTrasladoMercanciaSelectAllAsync(ByVal CodSucursal As String, ByVal userState As Object)
            ' Lazy one-time delegate binding.
            If (Me.GetTrasladoMercanciaSelectAllOperationCompleted Is Nothing) Then
                Me.GetTrasladoMercanciaSelectAllOperationCompleted = AddressOf Me.OnGetTrasladoMercanciaSelectAllOperationCompleted
            End If
            ' Same one-element array as the blocking call.
            Me.InvokeAsync("GetTrasladoMercanciaSelectAll", New Object() {CodSucursal}, Me.GetTrasladoMercanciaSelectAllOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTrasladoMercanciaSelectAllOperationCompleted(ByVal arg As Object)
            ' With no handler, the fetched DataSet is lost.
            If (Not (Me.GetTrasladoMercanciaSelectAllCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args built from the base completion data.
                RaiseEvent GetTrasladoMercanciaSelectAllCompleted(Me, New GetTrasladoMercanciaSelectAllCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/CreateUpdateTrasladoMercancia", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateUpdateTrasladoMercancia(ByVal DatosTraslado As System.Data.DataSet, ByVal NumDocPreliminar As String) As String()
            ' DataSet first, then NumDocPreliminar; swapping them would send each value in the
            ' wrong request element.
            Dim results() As Object = Me.Invoke("CreateUpdateTrasladoMercancia", New Object() {DatosTraslado, NumDocPreliminar})
            ' results(0) is itself a String array, not a single String. For example, if the server
            ' returns two strings, results has one element and that element is a two-element
            ' String().
            Return CType(results(0),String())
        End Function
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateTrasladoMercanciaAsync(ByVal DatosTraslado As System.Data.DataSet, ByVal NumDocPreliminar As String)
            ' Forwards both arguments and Nothing as user state.
            Me.CreateUpdateTrasladoMercanciaAsync(DatosTraslado, NumDocPreliminar, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CreateUpdateTrasladoMercanciaAsync(ByVal DatosTraslado As System.Data.DataSet, ByVal NumDocPreliminar As String, ByVal userState As Object)
            ' Completion delegate bound once per instance.
            If (Me.CreateUpdateTrasladoMercanciaOperationCompleted Is Nothing) Then
                Me.CreateUpdateTrasladoMercanciaOperationCompleted = AddressOf Me.OnCreateUpdateTrasladoMercanciaOperationCompleted
            End If
            ' Argument order matches the blocking call.
            Me.InvokeAsync("CreateUpdateTrasladoMercancia", New Object() {DatosTraslado, NumDocPreliminar}, Me.CreateUpdateTrasladoMercanciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreateUpdateTrasladoMercanciaOperationCompleted(ByVal arg As Object)
            ' No subscriber means the returned String array and any error are dropped.
            If (Not (Me.CreateUpdateTrasladoMercanciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive Results, whose first element is the String array.
                RaiseEvent CreateUpdateTrasladoMercanciaCompleted(Me, New CreateUpdateTrasladoMercanciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/DeleteTrasladoPreliminarById", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteTrasladoPreliminarById(ByVal NumDoc As String) As String
            ' NumDoc is the only argument.
            Dim results() As Object = Me.Invoke("DeleteTrasladoPreliminarById", New Object() {NumDoc})
            ' First result cast to String.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub DeleteTrasladoPreliminarByIdAsync(ByVal NumDoc As String)
            ' Forwards with no user state.
            Me.DeleteTrasladoPreliminarByIdAsync(NumDoc, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub DeleteTrasladoPreliminarByIdAsync(ByVal NumDoc As String, ByVal userState As Object)
            ' Lazy binding of this operation's completion handler.
            If (Me.DeleteTrasladoPreliminarByIdOperationCompleted Is Nothing) Then
                Me.DeleteTrasladoPreliminarByIdOperationCompleted = AddressOf Me.OnDeleteTrasladoPreliminarByIdOperationCompleted
            End If
            ' One-element array, matching the blocking form.
            Me.InvokeAsync("DeleteTrasladoPreliminarById", New Object() {NumDoc}, Me.DeleteTrasladoPreliminarByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteTrasladoPreliminarByIdOperationCompleted(ByVal arg As Object)
            ' Raised only when a handler is attached.
            If (Not (Me.DeleteTrasladoPreliminarByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Completion data wrapped into the typed args.
                RaiseEvent DeleteTrasladoPreliminarByIdCompleted(Me, New DeleteTrasladoPreliminarByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.norvalor.com.ve/GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminar", RequestNamespace:="http://www.norvalor.com.ve/", ResponseNamespace:="http://www.norvalor.com.ve/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminar(ByVal CodArticulo As String, ByVal Serial As String) As System.Data.DataSet
            ' Arguments CodArticulo then Serial, in that order.
            Dim results() As Object = Me.Invoke("GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminar", New Object() {CodArticulo, Serial})
            ' First result cast to DataSet; Nothing if the response held none.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarAsync(ByVal CodArticulo As String, ByVal Serial As String)
            ' Forwards with no user state.
            Me.GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarAsync(CodArticulo, Serial, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarAsync(ByVal CodArticulo As String, ByVal Serial As String, ByVal userState As Object)
            ' Delegate created on the first asynchronous call and reused after that.
            If (Me.GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarOperationCompleted Is Nothing) Then
                Me.GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarOperationCompleted = AddressOf Me.OnGetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarOperationCompleted
            End If
            ' Name and argument array match the blocking call above.
            Me.InvokeAsync("GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminar", New Object() {CodArticulo, Serial}, Me.GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarOperationCompleted(ByVal arg As Object)
            ' No handler means the verification result is discarded.
            If (Not (Me.GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args carry the DataSet result and the completion state.
                RaiseEvent GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarCompleted(Me, New GetVerificacionSerial_Articulo_TrasladoMercanciaPreliminarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
