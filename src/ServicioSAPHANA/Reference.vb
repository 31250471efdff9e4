' Implements a SOAP client proxy for the SAPHANAWS web service binding. It derives from
' SoapHttpClientProtocol, so requests travel through the base class's SOAP-over-HTTP handling,
' while this class holds per-operation state and connection settings. The constructor reads the
' endpoint URL from application settings and decides whether default Windows credentials apply.
' The shadowed Url and UseDefaultCredentials properties then share one flag, so that changing the
' URL can drop default credentials only when no caller chose them explicitly. Callback fields and
' Completed events are declared under operation names for asynchronous use.
Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioSAPHANA
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="SAPHANAWSSoap", [Namespace]:="http://www.norvalor.com.ve/")>  _
    Partial Public Class SAPHANAWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each SendOrPostCallback field here is named after one service operation and starts as
        ''' Nothing. SendOrPostCallback is the delegate type that SynchronizationContext and
        ''' AsyncOperation use to post work back to the caller's context.
        ''' </summary>
        Private GetParametrizacionSelectAllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCorreoNotificacionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEntradasPorCompraSAPB1HANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEntradasPorInventarioSAPFechaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CrearEntradaMercanciaPorInventarioPOSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEntradasPorInventraioSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarEntradaMercanciaSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarEntradaMercanciaINVSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarSalidaMercanciaHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetDevolucionesCompraSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSalidasInventarioSAPHANAFechaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CrearSalidaDeInventarioSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSalidasInventarioSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetFacturaProveedorPorCompraIntegradorAllHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaCreditoProveedorSAPB1HANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetNotaDebitoProveedorPorCompraIntegradorHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContabilizacionIntegradorTodosHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTransferenciaSumaOrigenTodosHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTransferenciaRestaOrigenTodosHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetContabilizacionStockTransaccionalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CrearContabilizacionDeStockSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAlmacenSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarAlmacenSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBancosSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarBancosSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetImpuestosSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarImpuestosSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListaPreciosSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarListaPrecioSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVendedorSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarVendedorSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPlandeCuentasSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarPlandeCuentaSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMonedasSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarMonedasSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSeriesSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarSeriesSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetRetencionesSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarRetencionesSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetArticulosSAPAllHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarArticulosSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetExistenciaSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarExistenciaSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPreciosArticulosSAPAllNewHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarArticulosSAPB1AllPreciosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarPreciosArticulosSAPB1AllNewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCodBarrasSAPHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCodBarrasSAPHANAArticuloOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarBarrasSAPB1AllOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetItemCodeByCodeBarHANAOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SincronizarBarrasSAPB1AllIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateBarCodeSapArticuloIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateBarraArticulosBloqueadosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteBarCodeSapArticuloIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetVerificaDocumentosCompletosPorEnviarASAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetArticuloConsultaEntradaASAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoFacturasPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoFacturasPorEnviarSAPLineOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetArticulosFacturasPorEnviarSAPLineOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateNumEntradaArticulosFacturasPorEnviarSAPLineOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateFacturaEnviadoASAPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoCobrosPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoCobrosPorEnviarSAPLINEOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateCobroEnviadoASAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoNotasCreditoPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoNotasPorEnviarSAPLineOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateNotasEnviadoASAPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoVueltosPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetListadoVueltosByCodigoPorEnviarSAPOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdateVueltosEnviadoASAPIntegradorOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials through this class, or when the
        ''' constructor found a non-local URL. While it is False, the Url setter may switch default
        ''' credentials off. As a Boolean field it starts False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowed Url setter, so the credential check runs
            ' while useDefaultCredentialsSetExplicitly still holds its default False.
            Me.Url = Global.BELRINIA.My.MySettings.Default.BELRINIA_ServicioSAPHANA_SAPHANAWS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through the shadowed property also sets
                ' useDefaultCredentialsSetExplicitly to True. The next line must therefore come
                ' after it, so the choice is recorded as automatic rather than as the caller's.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Setting the flag here means a later Url change never alters
                ' UseDefaultCredentials for a proxy created against a non-local endpoint.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property only for references typed as SAPHANAWS. Code that holds
        ''' the object as SoapHttpClientProtocol or another base type reaches MyBase.Url directly
        ''' and skips the credential check below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current URL is local, default credentials
                ' were set automatically, and the new URL is not local. For example, a proxy
                ' constructed with a local URL has UseDefaultCredentials True and the flag False,
                ' so assigning a non-local Url turns default credentials off. If the caller had
                ' set UseDefaultCredentials itself, the flag is True and the value survives.
                ' MyBase.Url is read before the assignment below replaces it, so the test compares
                ' the old endpoint with the new one.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' MyBase is used so the flag stays False. Going through
                    ' Me.UseDefaultCredentials would record this automatic change as an explicit
                    ' choice, and a later URL change would then leave credentials alone.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed for the same reason as Url: only sets made through a SAPHANAWS reference update
        ''' the flag that the Url setter consults.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Every assignment counts as explicit, even one that leaves the value unchanged.
                ' From then on, Url changes no longer touch the credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event matches by name one of the callback fields above. Subscribers
        ''' attach per operation, and the handler delegate types are declared outside this class.
        ''' </summary>
        Public Event GetParametrizacionSelectAllCompleted As GetParametrizacionSelectAllCompletedEventHandler
        
        Public Event GetCorreoNotificacionCompleted As GetCorreoNotificacionCompletedEventHandler
        
        Public Event GetEntradasPorCompraSAPB1HANACompleted As GetEntradasPorCompraSAPB1HANACompletedEventHandler
        
        Public Event GetEntradasPorInventarioSAPFechaCompleted As GetEntradasPorInventarioSAPFechaCompletedEventHandler
        
        Public Event CrearEntradaMercanciaPorInventarioPOSCompleted As CrearEntradaMercanciaPorInventarioPOSCompletedEventHandler
        
    End Class
    
End Namespace
