' Client-side proxy that calls a SOAP web service over HTTP through SoapHttpClientProtocol, bound
' to the SAPR3WSSoap binding. The constructor reads the endpoint from the application settings.
' The shadowed Url and UseDefaultCredentials properties share one private flag, so default
' credentials that were switched on automatically for a local-file-system endpoint are switched
' off again when the Url moves elsewhere, unless a caller chose them explicitly. Each remote
' operation has its own SendOrPostCallback field and completion event for the asynchronous call
' pattern. Option Strict Off permits late binding and implicit narrowing conversions throughout
' the file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPR3
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SAPR3WSSoap", [Namespace]:="http://www.norvalor.com.ve/")>  _
    Partial Public Class SAPR3WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One SendOrPostCallback field per remote operation, from here through the TransAccional
        ''' fields. A SendOrPostCallback takes a single Object state argument and is the delegate
        ''' type that SynchronizationContext.Post accepts. None is assigned in this file, so each
        ''' starts as Nothing.
        ''' </summary>
        Private GetParametrizacionSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCorreoNotificacionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAlmacenesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarAlmacenSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBancosSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarBancosSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTasaCambioSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarTasaCambioSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetImmpuestosSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarImpuestosSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListaPrecioSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarListaPrecioSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVendedoresSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarVendedorSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPlanCuentaSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarPlandeCuentaSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMonedasSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarMonedasSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRetencionesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarRetencionesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetArticulosSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarArticulosSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetExistenciaSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarExistenciaSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarExistenciaUbicacionesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarExistenciaLotesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPrecioSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarPreciosSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCodBarrasSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarBarrasSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSerialesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarSerialesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarAuditoriaSerialesSAPR3ByDocOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUnidadesMedidaVentaSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarUnidadesMedidaVentaSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUbicacionesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarUbicacionesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private Insert_ZSD_CLIENTET_T_MaxDbSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFacturasHDRAIntegrarSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoFacturasPorIntegrarSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFormaPagoNC_EnFacturaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Enviar_ZINVOICEOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateFacturaEnviadoASAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCOBROSHDRAIntegrarSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoCobrosPorIntegrarSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCuentaIGTFOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Enviar_ZIN_PAGOSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCobrosEnviadoASAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNOTASCREDITOHDRAIntegrarSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoNotasCreditoPorIntegrarSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateNotaCreditoEnviadoASAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransAccionalSincronizarArticulosSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransAccionalSincronizarPreciosSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransAccionalSincronizarExistenciasSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransAccionalSincronizarUbicacionesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransAccionalSincronizarUnidadesMedidaVentaSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransAccionalSincronizarSerialesSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransAccionalSincronizarBarrasSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TransAccionalSincronizarTasaCambioSAPR3OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials was chosen by a caller rather than applied by the
        ''' constructor. False means the current setting was applied automatically and the Url
        ''' setter may undo it. It holds the Boolean default False until the constructor sets it.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through Me runs the shadowed Url setter below rather than the base
            ' property directly. The endpoint comes from the application settings class, so
            ' pointing the proxy elsewhere is done in configuration or by setting Url after
            ' construction.
            Me.Url = Global.BELRINIA.My.MySettings.Default.BELRINIA_ServicioSAPR3_SAPR3WS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must come after the line above. The shadowed UseDefaultCredentials setter
                ' has just set the flag to True, and resetting it to False marks the credentials
                ' as automatic, so a later move to a non-local Url clears them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag becomes True even though UseDefaultCredentials
                ' keeps its base value. The Url setter therefore never alters credentials on this
                ' instance afterwards, because the flag is only ever set back to False in the
                ' branch above.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base member by name only. Code that holds this object as
        ''' SoapHttpClientProtocol or another base type sets the base Url directly and skips the
        ''' credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears default credentials only when all three conditions hold: the current Url
                ' is local, the credentials were set automatically, and the new value is not
                ' local. The old Url is read from MyBase before the assignment below, so the order
                ' matters. For example, when the proxy is constructed with a local endpoint
                ' (credentials True, flag False) and Url is then set to a remote address, the
                ' condition is True and credentials become False. If a caller had assigned
                ' UseDefaultCredentials = True first, the flag would be True and the credentials
                ' would stay.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes to MyBase rather than Me so the flag stays False. Because the
                    ' credentials keep their automatic status, a later local-then-remote sequence
                    ' of Url changes clears them again.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the value already in effect, marks the choice as explicit. From
        ''' then on the Url setter will not change it, since nothing outside the constructor resets
        ''' the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Set after the base write, so even a failed base assignment leaves the flag
                ' unchanged only if the write throws first. Callers that need automatic behaviour
                ' back must create a new proxy instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetParametrizacionSelectAllCompleted As GetParametrizacionSelectAllCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCorreoNotificacionCompleted As GetCorreoNotificacionCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAlmacenesSAPR3Completed As GetAlmacenesSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarAlmacenSAPR3Completed As SincronizarAlmacenSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetBancosSAPR3Completed As GetBancosSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarBancosSAPR3Completed As SincronizarBancosSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event GetTasaCambioSAPR3Completed As GetTasaCambioSAPR3CompletedEventHandler
        
        '''<remarks/>
        Public Event SincronizarTasaCambioSAPR3Completed As SincronizarTasaCambioSAPR3CompletedEventHandler
        
    End Class
    
End Namespace
