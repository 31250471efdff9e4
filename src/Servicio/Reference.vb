' Client proxy for the BACKOFFICEWS SOAP service, taking its endpoint from the application
' settings when constructed. The class overrides Url and UseDefaultCredentials so the two stay
' consistent: a private flag records whether credentials were chosen by a caller, and the Url
' setter reads that flag before replacing the address. It also declares a completion event for
' each named service operation.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Servicio
    
    Partial Public Class BACKOFFICEWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials through this class, or when the
        ''' constructor's URL is not local; the Url setter then leaves the credential setting alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' For a local URL the constructor turns default credentials on but leaves the flag False,
        ''' so moving to a non-local URL later switches them off again.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = Global.BELRINIA.My.MySettings.Default.BELRINIA_Servicio_BACKOFFICEWS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than overrides, so code holding a base-typed reference reaches MyBase.Url
        ''' directly and skips this credential check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: built with a local URL (credentials True, flag False), then given a
                ' non-local URL, credentials become False; an explicit UseDefaultCredentials set
                ' in between would keep them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned only after the test, because the test reads the old address from
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Marks the choice explicit whatever value was set, False included.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' One event per service operation, each typed with that operation's own completion handler
        ''' delegate.
        ''' </summary>
        Public Event GetListadoAnticiposPorClienteCompleted As GetListadoAnticiposPorClienteCompletedEventHandler
        
        Public Event GetSaldoAFavorCliente_EstadoCuenta_ListadoCompleted As GetSaldoAFavorCliente_EstadoCuenta_ListadoCompletedEventHandler
        
        Public Event GetListadoCotizacionesReporteCompleted As GetListadoCotizacionesReporteCompletedEventHandler
        
        Public Event GetListadoCotizacionesCompleted As GetListadoCotizacionesCompletedEventHandler
        
        Public Event GetCotizacionLineSeleccionNewCompleted As GetCotizacionLineSeleccionNewCompletedEventHandler
        
        Public Event GetListadoPromocionesActivasCompleted As GetListadoPromocionesActivasCompletedEventHandler
        
        Public Event GetListadoPromocionesActivasDetalleCompleted As GetListadoPromocionesActivasDetalleCompletedEventHandler
        
        Public Event GetListadoPromocionesActivasByArticuloCompleted As GetListadoPromocionesActivasByArticuloCompletedEventHandler
        
        Public Event GetReporteGiftCarsCompleted As GetReporteGiftCarsCompletedEventHandler
        
        Public Event GetReporteWalletsCompleted As GetReporteWalletsCompletedEventHandler
        
        Public Event GetHistoricoTransaccionesWalletsCompleted As GetHistoricoTransaccionesWalletsCompletedEventHandler
        
        Public Event GetHistoricoTransaccionesGrupoWalletsCompleted As GetHistoricoTransaccionesGrupoWalletsCompletedEventHandler
        
        Public Event GetListaTransaccionesWalletsCompleted As GetListaTransaccionesWalletsCompletedEventHandler
        
        Public Event GetListadoDocumentosPorIntegrarCompleted As GetListadoDocumentosPorIntegrarCompletedEventHandler
        
        Public Event CreateAuditoriaCompleted As CreateAuditoriaCompletedEventHandler
        
        Public Event GetAuditoriaSistemaCompleted As GetAuditoriaSistemaCompletedEventHandler
        
        Public Event GetAuditoriaSistemaTipoAccionALLCompleted As GetAuditoriaSistemaTipoAccionALLCompletedEventHandler
        
        Public Event GetNextCuentaNumberCompleted As GetNextCuentaNumberCompletedEventHandler
        
        Public Event GetBuscarCtaMerchantCompleted As GetBuscarCtaMerchantCompletedEventHandler
        
    End Class
    
End Namespace
