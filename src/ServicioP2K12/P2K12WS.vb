' Client-side SOAP proxy that sends calls to a remote web service bound as P2K12WSSoap, inheriting
' its HTTP transport and XML serialization from SoapHttpClientProtocol. The endpoint address is
' read from application settings at construction. The Url and UseDefaultCredentials properties
' shadow the base ones and share a private flag. Through that flag, default credentials switched
' on automatically for a local file-system endpoint are switched off again when the address later
' moves to a non-local one, unless a caller set UseDefaultCredentials itself. SendOrPostCallback
' fields named after the remote operations, and a set of completion events, are declared for
' asynchronous calls.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioP2K12

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9221.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="P2K12WSSoap", [Namespace]:="http://www.norvalor.com.ve/")> _
    Partial Public Class P2K12WS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Holds a callback delegate for the asynchronous form of a remote operation.
        ''' SendOrPostCallback is the delegate shape a SynchronizationContext posts to, so a
        ''' completion can be marshalled back to the caller's thread. The fields that follow repeat
        ''' this pattern, each named after one operation.
        ''' </summary>
        Private GetParametrizacionSelectAllOperationCompleted As System.Threading.SendOrPostCallback

        Private GetParametrizacionIntegracionOperationCompleted As System.Threading.SendOrPostCallback

        Private GetClienteSelectRifOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitIntegrarCliente2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private GetFacturasPorEnviarProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private GetTablasFacturasByCodigoConsolidadoProfit2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateFacturaEnviadoASAPConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateLogErrorIntegradorOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitIntegrarFactura2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private GetTablaCobrosHDRConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private GetTablaCobrosByCodigoConsolidadoProfit2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private GetTablasReciboCobroByNroCobroConsolidadoOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateCobroEnviadoASAPConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateLogErrorIntegradorCobroOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitIntegrarCobro2K12OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The plain and Fiscal forms of this operation get separate fields, so their asynchronous
        ''' completions keep independent callbacks.
        ''' </summary>
        Private GetNCHDRConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private GetNCHDRConsolidadoProfitFiscalOperationCompleted As System.Threading.SendOrPostCallback

        Private GetTablasNCreditoByCodigoConsolidadoProfit2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateNCEnviadoASAPConsolidadoProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateNCEnviadoASAPConsolidadoProfitFiscalOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateLogErrorIntegradorNCOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitIntegrarNotaCredito2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private GetFacturasPorEnviarDespachoERPOperationCompleted As System.Threading.SendOrPostCallback

        Private GetDatosFacturaProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private GetFacturaSerialConsolidadoOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateFacturaDespachoEnviadoProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitIntegrarNotaDespacho2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private GetAnticiposHDRConsolidadoOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateAnticipoEnviadoProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private GetAnticiposSelectRowConsolidadoOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateLogErrorIntegradorAnticipoOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitIntegrarAdelanto2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetAlmacenes2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarAlmacen2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetBancos2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarBancos2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetCajas2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarCajas2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetTarjetas2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarTarjetas2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetDatosTarjeta2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetCuentasBancos2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarCuentasBancos2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetMonedas2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarMonedas2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetVendedores2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarVendedor2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetArticulosAll2K12OperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The Transaccional variant has its own field, distinct from the plain
        ''' ProfitGetArticulosAll2K12 one above, so the two calls do not share a callback.
        ''' </summary>
        Private ProfitGetArticulosAll2K12TransaccionalOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarArticulos2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarUnidadesConsolidadoOperationCompleted As System.Threading.SendOrPostCallback

        Private GetCategoriasCostoProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetExistenciaByAlmacen2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarExistencias2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetPrecios2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetPrecios2K12TransaccionalOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarPrecios2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetListaPreciosAll2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarListaPrecioAll2k12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetImpuestos2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarImpuestos2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetExistenciasLote2k12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetExistenciasLote2k12TransaccionalOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitSincronizarExistenciasLote2K12OperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetPedidosOrCotizacionesOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetPedidosOrCotizacionDsALL2k12OperationCompleted As System.Threading.SendOrPostCallback

        Private UpdatePedidosOrCotizacionEnviadoAKLKProfit2k12OperationCompleted As System.Threading.SendOrPostCallback

        Private InsertFacturaEnEsperaPedidoCotizacionProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetFacturasSincronizarOperationCompleted As System.Threading.SendOrPostCallback

        Private ProfitGetFacturasProfitDsALLOperationCompleted As System.Threading.SendOrPostCallback

        Private InsertFacturaRealizadaProfitOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateFacturaEnviadoAKLKProfitOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Records whether UseDefaultCredentials was chosen by a caller rather than turned on
        ''' automatically for a local endpoint. It starts False and decides whether the Url setter
        ''' may clear the credentials setting.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter below, which reads MyBase.Url
            ' before it is replaced; the flag is still False at this point.
            Me.Url = Global.BELRINIA.My.MySettings.Default.BELRINIA_ServicioP2K12_P2K12WS
            ' A local file-system endpoint gets default credentials automatically. For any other
            ' endpoint the flag is set True, so a later Url change leaves UseDefaultCredentials
            ' exactly as the base class holds it.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the assignment above, because the shadowing UseDefaultCredentials
                ' setter sets the flag True. Resetting it here marks the credentials as automatic,
                ' so a later move to a non-local Url can switch them off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that a change of address can also adjust the credentials
        ''' setting; reads pass straight through to the base.
        ''' </summary>
        Public Overloads Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the old address is local, the credentials were
                ' enabled automatically, and the new address is not local. For example, moving
                ' from a local path to an http address right after construction clears default
                ' credentials. The same move after a caller has set UseDefaultCredentials = True
                ' keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is stored only after the check, since the test compares against the
                ' previous MyBase.Url.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base property so that any assignment, True or False, counts as an explicit
        ''' choice that the Url setter will no longer override.
        ''' </summary>
        Public Overloads Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Setting the flag here is why the constructor has to reset it to False straight
                ' after its own automatic assignment.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Completion events for the asynchronous operations, each declared with its own handler
        ''' delegate named after its operation.
        ''' </summary>
        Public Event GetParametrizacionSelectAllCompleted As GetParametrizacionSelectAllCompletedEventHandler

        Public Event GetParametrizacionIntegracionCompleted As GetParametrizacionIntegracionCompletedEventHandler

        Public Event GetClienteSelectRifCompleted As GetClienteSelectRifCompletedEventHandler

        Public Event ProfitIntegrarCliente2K12Completed As ProfitIntegrarCliente2K12CompletedEventHandler

        Public Event GetFacturasPorEnviarProfitCompleted As GetFacturasPorEnviarProfitCompletedEventHandler

    End Class

End Namespace
