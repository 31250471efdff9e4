''' <summary>
''' Holds the point-of-sale settings in one object: flat properties over private fields with
''' starting values, plus nested read-only groups of related settings and two lists for warehouses
''' and extra fields. CargarParametrizacion fills nearly all of it from the first row of the
''' "Principal" table that Ws.GetParametrizacionSelectAll returns, and from optional "Almacen",
''' "Sucursal" and "ConfigCamposAdicionales" tables. RecargarParametrizacion repeats only part of
''' those reads. Both write into the same nested instances and lists, so references held elsewhere
''' see the new values. VerificaLogoReporte runs only inside the full load, after LogoReportes is
''' read, and may replace that name.
''' </summary>
Public Class ConfiguracionPOS
    ''' <summary>
    ''' Reads back as "1" until a loader copies the first column of the Principal row here through
    ''' CStr, so a DBNull in that column aborts the load at that point.
    ''' </summary>
    Private Property _IdParametrizacion As String = "1"
    Private Property _Version As String = ""
    ''' <summary>
    ''' _VHK starts True and is overwritten only when the second dataset fetched at the top of
    ''' CargarParametrizacion has at least one row; RecargarParametrizacion does not assign it.
    ''' </summary>
    Private Property _VHK As Boolean = True
    ''' <summary>
    ''' _TipoERP and _SubTipoERP start with the same text the full load uses for DBNull columns, so
    ''' a null column and an unread one end up alike.
    ''' </summary>
    Private Property _TipoERP As String = "SAP"
    Private Property _SubTipoERP As String = "B1"
    ''' <summary>
    ''' _InfoCulturalSistema starts empty, but a DBNull CultureInfo column during the full load
    ''' stores "es-VE" instead; only the full load assigns it.
    ''' </summary>
    Private Property _InfoCulturalSistema As String = ""
    Private Property _LogoReportes As String = "Logo.Png"
    ''' <summary>
    ''' _CodMonedaSap starts empty, while both loaders substitute "01" for a DBNull CodMoneda
    ''' column, so an empty value here means either no load reached that line or the column held
    ''' empty text.
    ''' </summary>
    Private Property _CodMonedaSap As String = ""
    ''' <summary>
    ''' _UrlConsolidado starts empty; on a DBNull column both loaders store Globales.Ws.Url here
    ''' instead.
    ''' </summary>
    Private Property _UrlConsolidado As String = ""
    Private Property _FormatoFacturacion As String = "1"
    Private Property _ImprimePrecuenta As Boolean = False
    ''' <summary>
    ''' _FacturarNegativo starts False, whereas a DBNull FacturarNegativo column makes both loaders
    ''' set True.
    ''' </summary>
    Private Property _FacturarNegativo As Boolean = False
    ''' <summary>
    ''' _AutFacturarNegativo starts True, but the loaders store the result of comparing the column
    ''' text with "SI", so a DBNull column turns it False.
    ''' </summary>
    Private Property _AutFacturarNegativo As Boolean = True
    Private Property _AutVentasSuperiores As Boolean = False
    ''' <summary>
    ''' _CantLimiteSinAut starts at 99999, the same number the loaders take for a DBNull
    ''' CantLimiteSinAut column.
    ''' </summary>
    Private Property _CantLimiteSinAut As Integer = 99999
    Private Property _AutBusquedaArticulos As Boolean = False
    Private Property _AutConsultaPrecios As Boolean = False
    ''' <summary>
    ''' Neither CargarParametrizacion nor RecargarParametrizacion assigns _AperturaCajaFront, so it
    ''' stays True unless set through its property.
    ''' </summary>
    Private Property _AperturaCajaFront As Boolean = True ' No incluida en SettingsBackoffice
    Private Property _EmiteOrdenDespacho As Boolean = False
    ''' <summary>
    ''' _TipoOrdenDespacho "T" matches the loaders' fallback for a DBNull TipoOrdenDespacho column.
    ''' </summary>
    Private Property _TipoOrdenDespacho As String = "T"
    Private Property _VentArticSerializado As Boolean = False
    Private Property _VentArticIMEI As Boolean = False
    Private Property _ManejaDespacho As Boolean = False
    ''' <summary>
    ''' _ModeloSerializacion starts empty, but the full load writes "MIXTO" when the column is
    ''' DBNull; the reload does not read it.
    ''' </summary>
    Private Property _ModeloSerializacion As String = ""
    Private Property _AgruparArtSerializados As Boolean = False
    ''' <summary>
    ''' _MaxPorcentajeDesc starts at 100 while both loaders use 99.9999 for a DBNull
    ''' MaxPorcentajeDescNoAutorizado column, so the value differs depending on whether a load ran.
    ''' </summary>
    Private Property _MaxPorcentajeDesc As Decimal = 100
    ''' <summary>
    ''' _TipoEnvioAutorizacion starts as "Email" but the loaders' DBNull fallback is "EMAIL"; a
    ''' case-sensitive comparison treats these as different values.
    ''' </summary>
    Private Property _TipoEnvioAutorizacion As String = "Email"
    Private Property _ManejaDocNoFiscal As String = ""
    Private Property _ManejaLotes As Boolean = False
    Private Property _CantidadMinimaExibicion As Decimal = 0
    Private Property _DescuntoIVAFactura As Boolean = False
    Private Property _CantidadMinimaStock As Decimal = 0
    ''' <summary>
    ''' _TipoDocNoFiscal is loaded from the TipoNotaEntrega column, falling back on DBNull to "R",
    ''' the same as this initialiser.
    ''' </summary>
    Private Property _TipoDocNoFiscal As String = "R"
    Private Property _AgruparArtPesables As Boolean = False
    Private Property _VentaPorUndMed As Boolean = False
    Private Property _VincularListaPreciaUndMed As Boolean = False
    Private Property _ReservarMercancia As Boolean = False
    ''' <summary>
    ''' _VerificarCierreDiario and _ImprimirDocAuto start True and their DBNull fallbacks are True
    ''' as well; the reload refreshes ImprimirDocAuto but not VerificarCierreDiario.
    ''' </summary>
    Private Property _VerificarCierreDiario As Boolean = True
    Private Property _ImprimirDocAuto As Boolean = True
    Private Property _CierreCajaBackoffice As Boolean = False
    Private Property _BusquedaEspecificaReimpresion As Boolean = False
    Private Property _AutoImprimirCopiaDocFiscal As Boolean = False
    Private Property _ManejaVendedorCobro As Boolean = False
    Private Property _CondicionPagoCashea As Boolean = False
    Private Property _DocNFDefault As Boolean = False
    ''' <summary>
    ''' _MetodoGestionInv "FIFO" is also the DBNull fallback both loaders use.
    ''' </summary>
    Private Property _MetodoGestionInv As String = "FIFO"
    Private Property _ReporteSerialLoteFactura As Boolean = False
    Private Property _EmailObligatorio As Boolean = False
    Private Property _ManejaDocFinanciero As Boolean = False
    Private Property _ManejaUbicaciones As Boolean = False
    Private Property _ManejaMotivosDescuentos As Boolean = False
    Private Property _ManejaMotivosCambioPrecio As Boolean = False
    Private Property _RFID As Boolean = False
    ''' <summary>
    ''' _CantidadArticulosFormaLibre is filled from the CantidadMaxFormaLibre column; 15 is used
    ''' both here and for a DBNull value.
    ''' </summary>
    Private Property _CantidadArticulosFormaLibre As Integer = 15
    Private Property _SumaRetencionEnPago As Boolean = False
    Private Property _RedondearPrecioEtiqueta As Boolean = False
    Private Property _ImpresoraZPL As Boolean = False
    Private Property _ImpresoraEtiquetadora As String = ""
    Private Property _PuertoLibreImpuesto As Boolean = False
    Private Property _NomEmpresaEtiqueta As String = ""
    Private Property _ManejaComision As Boolean = False
    Private Property _ReporteConsolidado As Boolean = False
    Private Property _FiltroSENIAT As Boolean = False
    ''' <summary>
    ''' Convert.ToDateTime parses this text with the current culture; because day and month are both
    ''' 01, "01-01-2000" gives 1 January 2000 whether the culture reads the day or the month first.
    ''' The full load uses this same expression for a DBNull FechaMinSENIAT column.
    ''' </summary>
    Private Property _FechaFiltroSENIAT As Date = Convert.ToDateTime("01-01-2000")
    Private Property _GrupoArtFiltroAjuste As String = ""
    Public Property _PorcNotifDifUltimoCostoCompra As Decimal = 0
    ''' <summary>
    ''' _RedondearPreciosExactos starts True, and the loaders change it only when the Principal
    ''' table has a RedondearPreciosExactos column; a DBNull there also yields True.
    ''' </summary>
    Private Property _RedondearPreciosExactos As Boolean = True
    Private Property _ManejaRepartidor As Boolean = False
    ''' <summary>
    ''' _ForzarCierreSplash, _RestarVueltosArqueo, _ManejaRepartidor and the other flags whose
    ''' columns the loaders test with Columns.Contains keep these initialisers when the result lacks
    ''' the column.
    ''' </summary>
    Private Property _ForzarCierreSplash As Boolean = False
    Private Property _RestarVueltosArqueo As Boolean = False
    Private Property _CambioDePrecioPorMG As Boolean = False
    ''' <summary>
    ''' _TipoCalcPrecioMargenGanancia holds a code as text; "1" is also the full load's DBNull
    ''' fallback, and the reload does not read it.
    ''' </summary>
    Private Property _TipoCalcPrecioMargenGanancia As String = "1"
    Private Property _DocATerceros As Boolean = False
    Private Property _BusqArtCompPorProveedor As Boolean = False
    Private Property _ReferenciaCliente As Boolean = False
    Private Property _ManejaCanalesDeVenta As Boolean = False
    ''' <summary>
    ''' Each nested settings object is created once with its owner and exposed read-only, so the
    ''' loaders change its properties in place; a caller that kept a reference, for example to
    ''' TasaCambio, sees the new rates after a reload without fetching it again.
    ''' </summary>
    ReadOnly Property Modulos As ModulosSettings = New ModulosSettings
    ReadOnly Property Interfaces As InterfacesSettings = New InterfacesSettings
    ReadOnly Property TasaCambio As TasaCambioSettings = New TasaCambioSettings
    ReadOnly Property Sucursal As SucursalSettings = New SucursalSettings
    ReadOnly Property ListaPrecio As ListaPreciosSettings = New ListaPreciosSettings
    ReadOnly Property Email As EmailSettings = New EmailSettings
    ReadOnly Property SMS As SMS_Settings = New SMS_Settings
    ReadOnly Property Whatsapp As WhatsappSettings = New WhatsappSettings
    ReadOnly Property ImpresoraFiscal As ImpresoraFiscalSettings = New ImpresoraFiscalSettings
    ReadOnly Property IGTF As IGTF_Settings = New IGTF_Settings
    ReadOnly Property ERP As ERPSettings = New ERPSettings
    ''' <summary>
    ''' ConfigAlmacenes is cleared and refilled in place by each loader from the Almacen table; if
    ''' that table is absent or empty the list ends empty, but if a load fails before the Clear the
    ''' previous warehouses remain.
    ''' </summary>
    Property ConfigAlmacenes As List(Of Almacen) = New List(Of Almacen)

    'Propiedad para guardar la configuración de los campos adicionales habilitados en front
    Property CamposAdicionales As List(Of ConfigCamposAdicionales) = New List(Of ConfigCamposAdicionales)

    ''' <summary>
    ''' Like the other flat properties below, this one only wraps its private field with no checks,
    ''' so any value a caller assigns, including Nothing for strings, is stored as given.
    ''' </summary>
    Public Property IdParametrizacion As String
        Get
            Return _IdParametrizacion
        End Get
        Set(value As String)
            _IdParametrizacion = value
        End Set
    End Property

    ''' <summary>
    ''' Version comes from the VersionBO column during the full load only; a DBNull there stores the
    ''' text "Error" rather than keeping the empty starting value.
    ''' </summary>
    Public Property Version As String
        Get
            Return _Version
        End Get
        Set(value As String)
            _Version = value
        End Set
    End Property

    Public Property VHK As Boolean
        Get
            Return _VHK
        End Get
        Set(value As Boolean)
            _VHK = value
        End Set
    End Property

    ''' <summary>
    ''' TipoERP and SubTipoERP are read only by CargarParametrizacion; a reload leaves them as the
    ''' full load set them.
    ''' </summary>
    Public Property TipoERP As String
        Get
            Return _TipoERP
        End Get
        Set(value As String)
            _TipoERP = value
        End Set
    End Property

    Public Property SubTipoERP As String
        Get
            Return _SubTipoERP
        End Get
        Set(value As String)
            _SubTipoERP = value
        End Set
    End Property

    ''' <summary>
    ''' InfoCulturalSistema is filled from the CultureInfo column; this class only stores the text
    ''' and does not apply it as a culture anywhere.
    ''' </summary>
    Public Property InfoCulturalSistema As String
        Get
            Return _InfoCulturalSistema
        End Get
        Set(value As String)
            _InfoCulturalSistema = value
        End Set
    End Property

    ''' <summary>
    ''' LogoReportes is written twice during a full load: first from the column, or "Logo.Png" on
    ''' DBNull, then possibly replaced by VerificaLogoReporte, which may change the extension or
    ''' fall back to "Logo.Png".
    ''' </summary>
    Public Property LogoReportes As String
        Get
            Return _LogoReportes
        End Get
        Set(value As String)
            _LogoReportes = value
        End Set
    End Property

    Public Property CodMonedaSap As String
        Get
            Return _CodMonedaSap
        End Get
        Set(value As String)
            _CodMonedaSap = value
        End Set
    End Property

    ''' <summary>
    ''' UrlConsolidado takes Globales.Ws.Url when its column is DBNull, the same fallback ERP.UrlERP
    ''' uses.
    ''' </summary>
    Public Property UrlConsolidado As String
        Get
            Return _UrlConsolidado
        End Get
        Set(value As String)
            _UrlConsolidado = value
        End Set
    End Property

    Public Property FormatoFacturacion As String
        Get
            Return _FormatoFacturacion
        End Get
        Set(value As String)
            _FormatoFacturacion = value
        End Set
    End Property

    ''' <summary>
    ''' ImprimePrecuenta is loaded from the ImprimeRecibos column, not from a column of its own
    ''' name.
    ''' </summary>
    Public Property ImprimePrecuenta As Boolean
        Get
            Return _ImprimePrecuenta
        End Get
        Set(value As Boolean)
            _ImprimePrecuenta = value
        End Set
    End Property

    Public Property FacturarNegativo As Boolean
        Get
            Return _FacturarNegativo
        End Get
        Set(value As Boolean)
            _FacturarNegativo = value
        End Set
    End Property

    ''' <summary>
    ''' AutFacturarNegativo, AutBusquedaArticulos and AutConsultaPrecios are not cast from their
    ''' columns; the loaders upper-case the text and compare it with "SI". For example "si" and "Si"
    ''' give True, while "S", "1", "NO" or DBNull give False.
    ''' </summary>
    Public Property AutFacturarNegativo As Boolean
        Get
            Return _AutFacturarNegativo
        End Get
        Set(value As Boolean)
            _AutFacturarNegativo = value
        End Set
    End Property

    Public Property AutVentasSuperiores As Boolean
        Get
            Return _AutVentasSuperiores
        End Get
        Set(value As Boolean)
            _AutVentasSuperiores = value
        End Set
    End Property

    ''' <summary>
    ''' CantLimiteSinAut is assigned from its column through late conversion to Integer; a
    ''' non-numeric value throws and ends the current load in its Catch.
    ''' </summary>
    Public Property CantLimiteSinAut As Integer
        Get
            Return _CantLimiteSinAut
        End Get
        Set(value As Integer)
            _CantLimiteSinAut = value
        End Set
    End Property

    Public Property AutBusquedaArticulos As Boolean
        Get
            Return _AutBusquedaArticulos
        End Get
        Set(value As Boolean)
            _AutBusquedaArticulos = value
        End Set
    End Property

    Public Property AutConsultaPrecios As Boolean
        Get
            Return _AutConsultaPrecios
        End Get
        Set(value As Boolean)
            _AutConsultaPrecios = value
        End Set
    End Property

    Public Property AperturaCajaFront As Boolean
        Get
            Return _AperturaCajaFront
        End Get
        Set(value As Boolean)
            _AperturaCajaFront = value
        End Set
    End Property

    ''' <summary>
    ''' EmiteOrdenDespacho is loaded from the ImprimeOrdenDespacho column.
    ''' </summary>
    Public Property EmiteOrdenDespacho As Boolean
        Get
            Return _EmiteOrdenDespacho
        End Get
        Set(value As Boolean)
            _EmiteOrdenDespacho = value
        End Set
    End Property

    Public Property TipoOrdenDespacho As String
        Get
            Return _TipoOrdenDespacho
        End Get
        Set(value As String)
            _TipoOrdenDespacho = value
        End Set
    End Property

    Public Property ManejaDespacho As Boolean
        Get
            Return _ManejaDespacho
        End Get
        Set(value As Boolean)
            _ManejaDespacho = value
        End Set
    End Property

    Public Property ModeloSerializacion As String
        Get
            Return _ModeloSerializacion
        End Get
        Set(value As String)
            _ModeloSerializacion = value
        End Set
    End Property

    Public Property AgruparArtSerializados As Boolean
        Get
            Return _AgruparArtSerializados
        End Get
        Set(value As Boolean)
            _AgruparArtSerializados = value
        End Set
    End Property

    ''' <summary>
    ''' MaxPorcentajeDesc is loaded from MaxPorcentajeDescNoAutorizado; the property does no range
    ''' check, so values above 100 or below 0 pass through unchanged.
    ''' </summary>
    Public Property MaxPorcentajeDesc As Decimal
        Get
            Return _MaxPorcentajeDesc
        End Get
        Set(value As Decimal)
            _MaxPorcentajeDesc = value
        End Set
    End Property

    ''' <summary>
    ''' TipoEnvioAutorizacion is loaded from the TipoNotificacionClaveEspecial column.
    ''' </summary>
    Public Property TipoEnvioAutorizacion As String
        Get
            Return _TipoEnvioAutorizacion
        End Get
        Set(value As String)
            _TipoEnvioAutorizacion = value
        End Set
    End Property

    Public Property ManejaDocNoFiscal As String
        Get
            Return _ManejaDocNoFiscal
        End Get
        Set(value As String)
            _ManejaDocNoFiscal = value
        End Set
    End Property

    Public Property DocNFDefault As Boolean
        Get
            Return _DocNFDefault
        End Get
        Set(value As Boolean)
            _DocNFDefault = value
        End Set
    End Property

    ''' <summary>
    ''' TipoDocNoFiscal reads the TipoNotaEntrega column.
    ''' </summary>
    Public Property TipoDocNoFiscal As String
        Get
            Return _TipoDocNoFiscal
        End Get
        Set(value As String)
            _TipoDocNoFiscal = value
        End Set
    End Property

    ''' <summary>
    ''' CantidadMinimaExibicion and CantidadMinimaStock both start at 0 and both fall back to 0 for
    ''' a DBNull column in both loaders.
    ''' </summary>
    Public Property CantidadMinimaExibicion As Decimal
        Get
            Return _CantidadMinimaExibicion
        End Get
        Set(value As Decimal)
            _CantidadMinimaExibicion = value
        End Set
    End Property

    Public Property DescuntoIVAFactura As Boolean
        Get
            Return _DescuntoIVAFactura
        End Get
        Set(value As Boolean)
            _DescuntoIVAFactura = value
        End Set
    End Property

    Public Property CantidadMinimaStock As Decimal
        Get
            Return _CantidadMinimaStock
        End Get
        Set(value As Decimal)
            _CantidadMinimaStock = value
        End Set
    End Property

    Public Property ReservarMercancia As Boolean
        Get
            Return _ReservarMercancia
        End Get
        Set(value As Boolean)
            _ReservarMercancia = value
        End Set
    End Property

    Public Property VerificarCierreDiario As Boolean
        Get
            Return _VerificarCierreDiario
        End Get
        Set(value As Boolean)
            _VerificarCierreDiario = value
        End Set
    End Property

    Public Property ImprimirDocAuto As Boolean
        Get
            Return _ImprimirDocAuto
        End Get
        Set(value As Boolean)
            _ImprimirDocAuto = value
        End Set
    End Property

    Public Property CierreCajaBackoffice As Boolean
        Get
            Return _CierreCajaBackoffice
        End Get
        Set(value As Boolean)
            _CierreCajaBackoffice = value
        End Set
    End Property

    Public Property BusquedaEspecificaReimpresion As Boolean
        Get
            Return _BusquedaEspecificaReimpresion
        End Get
        Set(value As Boolean)
            _BusquedaEspecificaReimpresion = value
        End Set
    End Property

    Public Property AutoImprimirCopiaDocFiscal As Boolean
        Get
            Return _AutoImprimirCopiaDocFiscal
        End Get
        Set(value As Boolean)
            _AutoImprimirCopiaDocFiscal = value
        End Set
    End Property

    Public Property ManejaVendedorCobro As Boolean
        Get
            Return _ManejaVendedorCobro
        End Get
        Set(value As Boolean)
            _ManejaVendedorCobro = value
        End Set
    End Property

    Public Property CondicionPagoCashea As Boolean
        Get
            Return _CondicionPagoCashea
        End Get
        Set(value As Boolean)
            _CondicionPagoCashea = value
        End Set
    End Property

    ''' <summary>
    ''' MetodoGestionInv stores the method as free text; neither loader checks it against a set of
    ''' known values.
    ''' </summary>
    Public Property MetodoGestionInv As String
        Get
            Return _MetodoGestionInv
        End Get
        Set(value As String)
            _MetodoGestionInv = value
        End Set
    End Property

    Public Property ReporteSerialLoteFactura As Boolean
        Get
            Return _ReporteSerialLoteFactura
        End Get
        Set(value As Boolean)
            _ReporteSerialLoteFactura = value
        End Set
    End Property

    Public Property EmailObligatorio As Boolean
        Get
            Return _EmailObligatorio
        End Get
        Set(value As Boolean)
            _EmailObligatorio = value
        End Set
    End Property

    Public Property ManejaDocFinanciero As Boolean
        Get
            Return _ManejaDocFinanciero
        End Get
        Set(value As Boolean)
            _ManejaDocFinanciero = value
        End Set
    End Property

    ''' <summary>
    ''' VentArticSerializado and VentArticIMEI come from the VentArtc_Serializado and VentArtc_IMEI
    ''' columns and are set only by the full load.
    ''' </summary>
    Public Property VentArticSerializado As Boolean
        Get
            Return _VentArticSerializado
        End Get
        Set(value As Boolean)
            _VentArticSerializado = value
        End Set
    End Property

    Public Property VentArticIMEI As Boolean
        Get
            Return _VentArticIMEI
        End Get
        Set(value As Boolean)
            _VentArticIMEI = value
        End Set
    End Property

    Public Property ManejaLotes As Boolean
        Get
            Return _ManejaLotes
        End Get
        Set(value As Boolean)
            _ManejaLotes = value
        End Set
    End Property

    Public Property ManejaUbicaciones As Boolean
        Get
            Return _ManejaUbicaciones
        End Get
        Set(value As Boolean)
            _ManejaUbicaciones = value
        End Set
    End Property

    Public Property ManejaMotivosDescuentos As Boolean
        Get
            Return _ManejaMotivosDescuentos
        End Get
        Set(value As Boolean)
            _ManejaMotivosDescuentos = value
        End Set
    End Property

    Public Property ManejaMotivosCambioPrecio As Boolean
        Get
            Return _ManejaMotivosCambioPrecio
        End Get
        Set(value As Boolean)
            _ManejaMotivosCambioPrecio = value
        End Set
    End Property

    Public Property AgruparArtPesables As Boolean
        Get
            Return _AgruparArtPesables
        End Get
        Set(value As Boolean)
            _AgruparArtPesables = value
        End Set
    End Property

    Public Property VentaPorUndMed As Boolean
        Get
            Return _VentaPorUndMed
        End Get
        Set(value As Boolean)
            _VentaPorUndMed = value
        End Set
    End Property

    Public Property VincularListaPreciaUndMed As Boolean
        Get
            Return _VincularListaPreciaUndMed
        End Get
        Set(value As Boolean)
            _VincularListaPreciaUndMed = value
        End Set
    End Property

    Public Property RFID As Boolean
        Get
            Return _RFID
        End Get
        Set(value As Boolean)
            _RFID = value
        End Set
    End Property

    ''' <summary>
    ''' CantidadArticulosFormaLibre is read from the CantidadMaxFormaLibre column.
    ''' </summary>
    Public Property CantidadArticulosFormaLibre As Integer
        Get
            Return _CantidadArticulosFormaLibre
        End Get
        Set(value As Integer)
            _CantidadArticulosFormaLibre = value
        End Set
    End Property

    Public Property SumaRetencionEnPago As Boolean
        Get
            Return _SumaRetencionEnPago
        End Get
        Set(value As Boolean)
            _SumaRetencionEnPago = value
        End Set
    End Property

    Public Property RedondearPrecioEtiqueta As Boolean
        Get
            Return _RedondearPrecioEtiqueta
        End Get
        Set(value As Boolean)
            _RedondearPrecioEtiqueta = value
        End Set
    End Property

    ''' <summary>
    ''' ImpresoraZPL is read from the EtiquetedoraZPL column, spelled that way in the query result.
    ''' </summary>
    Public Property ImpresoraZPL As Boolean
        Get
            Return _ImpresoraZPL
        End Get
        Set(value As Boolean)
            _ImpresoraZPL = value
        End Set
    End Property

    ''' <summary>
    ''' ImpresoraEtiquetadora is assigned straight from its column with no DBNull test, so a null
    ''' there makes the load throw at that line.
    ''' </summary>
    Public Property ImpresoraEtiquetadora As String
        Get
            Return _ImpresoraEtiquetadora
        End Get
        Set(value As String)
            _ImpresoraEtiquetadora = value
        End Set
    End Property

    Public Property PuertoLibreImpuesto As Boolean
        Get
            Return _PuertoLibreImpuesto
        End Get
        Set(value As Boolean)
            _PuertoLibreImpuesto = value
        End Set
    End Property

    ''' <summary>
    ''' NomEmpresaEtiqueta is taken from the NombreClienteContado column, also without a DBNull
    ''' test.
    ''' </summary>
    Public Property NomEmpresaEtiqueta As String
        Get
            Return _NomEmpresaEtiqueta
        End Get
        Set(value As String)
            _NomEmpresaEtiqueta = value
        End Set
    End Property

    Public Property ManejaComision As Boolean
        Get
            Return _ManejaComision
        End Get
        Set(value As Boolean)
            _ManejaComision = value
        End Set
    End Property

    Public Property ReporteConsolidado As Boolean
        Get
            Return _ReporteConsolidado
        End Get
        Set(value As Boolean)
            _ReporteConsolidado = value
        End Set
    End Property

    ''' <summary>
    ''' FiltroSENIAT and FechaFiltroSENIAT are read only by the full load; the date comes from the
    ''' FechaMinSENIAT column through Convert.ToDateTime, so text the current culture cannot parse
    ''' throws.
    ''' </summary>
    Public Property FiltroSENIAT As Boolean
        Get
            Return _FiltroSENIAT
        End Get
        Set(value As Boolean)
            _FiltroSENIAT = value
        End Set
    End Property

    Public Property FechaFiltroSENIAT As Date
        Get
            Return _FechaFiltroSENIAT
        End Get
        Set(value As Date)
            _FechaFiltroSENIAT = value
        End Set
    End Property

    ''' <summary>
    ''' GrupoArtFiltroAjuste is converted with CStr and no DBNull test; CStr of DBNull throws
    ''' InvalidCastException, which ends the load there.
    ''' </summary>
    Public Property GrupoArtFiltroAjuste As String
        Get
            Return _GrupoArtFiltroAjuste
        End Get
        Set(value As String)
            _GrupoArtFiltroAjuste = value
        End Set
    End Property

    ''' <summary>
    ''' PorcNotifDifUltimoCostoCompra falls back to 0 for a DBNull column in both loaders.
    ''' </summary>
    Public Property PorcNotifDifUltimoCostoCompra As Decimal
        Get
            Return _PorcNotifDifUltimoCostoCompra
        End Get
        Set(value As Decimal)
            _PorcNotifDifUltimoCostoCompra = value
        End Set
    End Property

    Public Property RedondearPreciosExactos As Boolean
        Get
            Return _RedondearPreciosExactos
        End Get
        Set(value As Boolean)
            _RedondearPreciosExactos = value
        End Set
    End Property

    Public Property ManejaRepartidor As Boolean
        Get
            Return _ManejaRepartidor
        End Get
        Set(value As Boolean)
            _ManejaRepartidor = value
        End Set
    End Property

    ''' <summary>
    ''' ForzarCierreSplash and RestarVueltosArqueo are optional columns: the loaders assign them
    ''' only when the Principal table contains the column, so a result without it keeps the False
    ''' initialisers.
    ''' </summary>
    Public Property ForzarCierreSplash As Boolean
        Get
            Return _ForzarCierreSplash
        End Get
        Set(value As Boolean)
            _ForzarCierreSplash = value
        End Set
    End Property

    Public Property RestarVueltosArqueo As Boolean
        Get
            Return _RestarVueltosArqueo
        End Get
        Set(value As Boolean)
            _RestarVueltosArqueo = value
        End Set
    End Property

    Public Property CambioDePrecioPorMG As Boolean
        Get
            Return _CambioDePrecioPorMG
        End Get
        Set(value As Boolean)
            _CambioDePrecioPorMG = value
        End Set
    End Property

    ''' <summary>
    ''' TipoCalcPrecioMargenGanancia holds a code as text, "1" by default; only the full load reads
    ''' it.
    ''' </summary>
    Public Property TipoCalcPrecioMargenGanancia As String
        Get
            Return _TipoCalcPrecioMargenGanancia
        End Get
        Set(value As String)
            _TipoCalcPrecioMargenGanancia = value
        End Set
    End Property

    ''' <summary>
    ''' DocATerceros is read from the optional FactDeTercero column.
    ''' </summary>
    Public Property DocATerceros As Boolean
        Get
            Return _DocATerceros
        End Get
        Set(value As Boolean)
            _DocATerceros = value
        End Set
    End Property

    Public Property BusqArtCompPorProveedor As Boolean
        Get
            Return _BusqArtCompPorProveedor
        End Get
        Set(value As Boolean)
            _BusqArtCompPorProveedor = value
        End Set
    End Property

    ''' <summary>
    ''' ReferenciaCliente and ManejaCanalesDeVenta are optional columns read only by the full load.
    ''' </summary>
    Public Property ReferenciaCliente As Boolean
        Get
            Return _ReferenciaCliente
        End Get
        Set(value As Boolean)
            _ReferenciaCliente = value
        End Set
    End Property

    Public Property ManejaCanalesDeVenta As Boolean
        Get
            Return _ManejaCanalesDeVenta
        End Get
        Set(value As Boolean)
            _ManejaCanalesDeVenta = value
        End Set
    End Property

    ''' <summary>
    ''' Loads every setting from the configuration service at start-up. The dataset must contain a
    ''' table named "Principal"; only its first row is read. The email block runs first, then the
    ''' main fields, then the nested settings, the warehouses, the branch and the extra fields. Any
    ''' exception in the outer Try ends the load at that point, and a message says so. Properties
    ''' not yet reached keep their previous values, which before the first load are the field
    ''' initialisers above.
    ''' </summary>
    Sub CargarParametrizacion()
        ' Three kinds of read appear below: If(IsDBNull(...)) supplies a fallback for a null
        ' value, Columns.Contains guards columns the result may lack, and bare CStr, CBool, CInt
        ' or direct assignment require a non-null value. A column absent from the result makes
        ' Item throw ArgumentException unless a Columns.Contains test guards it.
        Try
            Dim Ds As DataSet
            Ds = New DataSet
            ' Ds is replaced by whatever Ws.GetParametrizacionSelectAll returns; if that is
            ' Nothing, the Tables access below throws and the Catch shows its message.
            Ds = Ws.GetParametrizacionSelectAll()

            ' The Tables.Count test only covers an empty set; if tables exist but none is named
            ' "Principal", Tables("Principal") returns Nothing and the Rows access throws into the
            ' Catch. If Principal has no rows, nothing below runs and every setting keeps its
            ' current value without any message.
            If Ds.Tables.Count > 0 Then
                If Ds.Tables("Principal").Rows.Count > 0 Then
                    Dim dsEmail As New DataSet
                    ' GetInfoAppPOS is called with the fixed argument "02", and the first row of
                    ' its first table supplies the notification address, its password and VHK;
                    ' with no table or no row these three keep their current values.
                    dsEmail = Ws.GetInfoAppPOS("02")
                    If dsEmail.Tables.Count > 0 AndAlso dsEmail.Tables(0).Rows.Count > 0 Then
                        ' These three columns are assigned without DBNull tests, so a null in any
                        ' of them throws and ends the load before the main fields are read.
                        Email.PasswordEmailNotificacion = dsEmail.Tables(0).Rows(0).Item("TokenCorreo")
                        Email.EmailNotificacion = dsEmail.Tables(0).Rows(0).Item("CorreoNotificacion")
                        Me.VHK = dsEmail.Tables(0).Rows(0).Item("VHK")
                    End If

                    ' Item(0) takes the first column by position, not by name, so the column order
                    ' of the Principal result matters here.
                    IdParametrizacion = CStr(Ds.Tables("Principal").Rows(0).Item(0))
                    Version = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("VersionBO")), "Error", Ds.Tables("Principal").Rows(0).Item("VersionBO"))
                    ' TipoERP and SubTipoERP fall back to "SAP" and "B1", the same text as their
                    ' initialisers.
                    TipoERP = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TipoERP")), "SAP", Ds.Tables("Principal").Rows(0).Item("TipoERP"))
                    SubTipoERP = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("SubTipoERP")), "B1", Ds.Tables("Principal").Rows(0).Item("SubTipoERP"))
                    ' CultureInfo falls back to "es-VE", which differs from the empty initialiser.
                    InfoCulturalSistema = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CultureInfo")), "es-VE", Ds.Tables("Principal").Rows(0).Item("CultureInfo"))
                    LogoReportes = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("LogoReportes")), "Logo.Png", Ds.Tables("Principal").Rows(0).Item("LogoReportes"))
                    CodMonedaSap = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CodMoneda")), "01", Ds.Tables("Principal").Rows(0).Item("CodMoneda"))
                    ' Lines that use Tables(0) instead of Tables("Principal") read the same row
                    ' only while Principal is the first table in the dataset; with another table
                    ' first they would read that one.
                    UrlConsolidado = If(IsDBNull(Ds.Tables(0).Rows(0).Item("UrlConsolidado")), Globales.Ws.Url, Ds.Tables(0).Rows(0).Item("UrlConsolidado"))
                    FormatoFacturacion = If(IsDBNull(Ds.Tables(0).Rows(0).Item("FormatoFacturacion")), "1", Ds.Tables(0).Rows(0).Item("FormatoFacturacion"))
                    ReporteConsolidado = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ReporteConsolidado")), False, Ds.Tables(0).Rows(0).Item("ReporteConsolidado"))
                    GrupoArtFiltroAjuste = CStr(Ds.Tables("Principal").Rows(0).Item("GrupoArtFiltroAjuste"))
                    PorcNotifDifUltimoCostoCompra = If(IsDBNull(Ds.Tables(0).Rows(0).Item("PorcNotifDifUltimoCostoCompra")), 0, Ds.Tables(0).Rows(0).Item("PorcNotifDifUltimoCostoCompra"))

                    FiltroSENIAT = If(IsDBNull(Ds.Tables(0).Rows(0).Item("FiltroSENIAT")), False, Ds.Tables(0).Rows(0).Item("FiltroSENIAT"))
                    ' FechaMinSENIAT goes through Convert.ToDateTime: a DateTime value passes
                    ' through unchanged, while a string is parsed with the current culture.
                    FechaFiltroSENIAT = If(IsDBNull(Ds.Tables(0).Rows(0).Item("FechaMinSENIAT")), Convert.ToDateTime("01-01-2000"), Convert.ToDateTime(Ds.Tables(0).Rows(0).Item("FechaMinSENIAT")))

                    ImprimePrecuenta = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ImprimeRecibos")), False, Ds.Tables("Principal").Rows(0).Item("ImprimeRecibos"))

                    ' A DBNull FacturarNegativo column sets True here, the opposite of the field's
                    ' starting False.
                    FacturarNegativo = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("FacturarNegativo")), True, Ds.Tables("Principal").Rows(0).Item("FacturarNegativo"))
                    ' The If picks the column value or "NO", then ToString.ToUpper is compared
                    ' with "SI": "Si" becomes True, while "SI " with a trailing space stays False
                    ' because nothing trims it.
                    AutFacturarNegativo = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AutFacturarNegativo")), "NO", Ds.Tables("Principal").Rows(0).Item("AutFacturarNegativo")).ToString.ToUpper = "SI"
                    AutVentasSuperiores = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AutVentasSuperiores")), False, Ds.Tables("Principal").Rows(0).Item("AutVentasSuperiores"))
                    CantLimiteSinAut = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CantLimiteSinAut")), 99999, Ds.Tables("Principal").Rows(0).Item("CantLimiteSinAut"))
                    AutBusquedaArticulos = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AutBusquedaArticulos")), "NO", Ds.Tables("Principal").Rows(0).Item("AutBusquedaArticulos")).ToString.ToUpper = "SI"
                    AutConsultaPrecios = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AutConsultaPrecios")), "NO", Ds.Tables("Principal").Rows(0).Item("AutConsultaPrecios")).ToString.ToUpper = "SI"

                    ' Columns.Contains guards these reads, so a Principal table without
                    ' ForzarCierreSplash or RestarVueltosArqueo leaves the properties untouched
                    ' instead of throwing.
                    If Ds.Tables("Principal").Columns.Contains("ForzarCierreSplash") Then ForzarCierreSplash = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ForzarCierreSplash")), False, Ds.Tables("Principal").Rows(0).Item("ForzarCierreSplash"))
                    If Ds.Tables("Principal").Columns.Contains("RestarVueltosArqueo") Then RestarVueltosArqueo = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("RestarVueltosArqueo")), False, Ds.Tables("Principal").Rows(0).Item("RestarVueltosArqueo"))

                    ' 99.9999 is the DBNull fallback here, not the 100 of the field initialiser.
                    MaxPorcentajeDesc = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("MaxPorcentajeDescNoAutorizado")), 99.9999, Ds.Tables("Principal").Rows(0).Item("MaxPorcentajeDescNoAutorizado"))
                    ' TipoNotificacionClaveEspecial falls back to the upper-case "EMAIL".
                    TipoEnvioAutorizacion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TipoNotificacionClaveEspecial")), "EMAIL", Ds.Tables("Principal").Rows(0).Item("TipoNotificacionClaveEspecial"))
                    CantidadMinimaExibicion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CantidadMinimaExibicion")), 0, Ds.Tables("Principal").Rows(0).Item("CantidadMinimaExibicion"))
                    CantidadMinimaStock = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CantidadMinimaStock")), 0, Ds.Tables("Principal").Rows(0).Item("CantidadMinimaStock"))
                    ReservarMercancia = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ReservarMercancia")), False, Ds.Tables("Principal").Rows(0).Item("ReservarMercancia"))
                    CantidadArticulosFormaLibre = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CantidadMaxFormaLibre")), 15, Ds.Tables("Principal").Rows(0).Item("CantidadMaxFormaLibre"))
                    SumaRetencionEnPago = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("SumaRetencionEnPago")), False, Ds.Tables("Principal").Rows(0).Item("SumaRetencionEnPago"))

                    ManejaComision = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ManejaComision")), False, Ds.Tables(0).Rows(0).Item("ManejaComision"))

                    If Ds.Tables("Principal").Columns.Contains("ManejaRepartidor") Then ManejaRepartidor = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaRepartidor")), False, Ds.Tables("Principal").Rows(0).Item("ManejaRepartidor"))

                    ' In this block VerificarCierreDiario and ImprimirDocAuto fall back to True on
                    ' DBNull, the other Boolean flags to False, and MetodoGestionInv,
                    ' TipoNotaEntrega and TipoOrdenDespacho to "FIFO", "R" and "T".
                    VerificarCierreDiario = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("VerificarCierreDiario")), True, Ds.Tables("Principal").Rows(0).Item("VerificarCierreDiario"))
                    CierreCajaBackoffice = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CierreCajaBackoffice")), False, Ds.Tables("Principal").Rows(0).Item("CierreCajaBackoffice"))
                    RFID = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("RFID")), False, Ds.Tables("Principal").Rows(0).Item("RFID"))
                    DescuntoIVAFactura = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("DescuntoIVAFactura")), False, Ds.Tables("Principal").Rows(0).Item("DescuntoIVAFactura"))
                    ImprimirDocAuto = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ImprimirDocAuto")), True, Ds.Tables("Principal").Rows(0).Item("ImprimirDocAuto"))
                    AutoImprimirCopiaDocFiscal = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AutoImprimirCopiaDocFiscal")), False, Ds.Tables("Principal").Rows(0).Item("AutoImprimirCopiaDocFiscal"))
                    BusquedaEspecificaReimpresion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("BusquedaEspecificaReimpresion")), False, Ds.Tables("Principal").Rows(0).Item("BusquedaEspecificaReimpresion"))
                    ManejaVendedorCobro = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaVendedorCobro")), False, Ds.Tables("Principal").Rows(0).Item("ManejaVendedorCobro"))
                    CondicionPagoCashea = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CondicionPagoCashea")), False, Ds.Tables("Principal").Rows(0).Item("CondicionPagoCashea"))
                    MetodoGestionInv = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("MetodoGestionInv")), "FIFO", Ds.Tables("Principal").Rows(0).Item("MetodoGestionInv"))
                    ReporteSerialLoteFactura = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ReporteSerialLoteFactura")), False, Ds.Tables("Principal").Rows(0).Item("ReporteSerialLoteFactura"))
                    EmailObligatorio = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("EmailObligatorio")), False, Ds.Tables("Principal").Rows(0).Item("EmailObligatorio"))
                    ManejaDocNoFiscal = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaDocNoFiscal")), False, Ds.Tables("Principal").Rows(0).Item("ManejaDocNoFiscal"))
                    DocNFDefault = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("DocNFDefault")), False, Ds.Tables("Principal").Rows(0).Item("DocNFDefault"))
                    TipoDocNoFiscal = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TipoNotaEntrega")), "R", Ds.Tables("Principal").Rows(0).Item("TipoNotaEntrega"))
                    EmiteOrdenDespacho = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ImprimeOrdenDespacho")), False, Ds.Tables("Principal").Rows(0).Item("ImprimeOrdenDespacho"))
                    TipoOrdenDespacho = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TipoOrdenDespacho")), "T", Ds.Tables("Principal").Rows(0).Item("TipoOrdenDespacho"))
                    AgruparArtSerializados = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AgruparArtSerializados")), False, Ds.Tables("Principal").Rows(0).Item("AgruparArtSerializados"))
                    AgruparArtPesables = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AgruparArtPesables")), False, Ds.Tables("Principal").Rows(0).Item("AgruparArtPesables"))

                    ManejaDocFinanciero = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaDocFinanciero")), False, Ds.Tables("Principal").Rows(0).Item("ManejaDocFinanciero"))

                    ManejaDespacho = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaDespacho")), False, Ds.Tables("Principal").Rows(0).Item("ManejaDespacho"))
                    ' ModeloSerializacion falls back to "MIXTO" on DBNull, unlike the empty field
                    ' initialiser.
                    ModeloSerializacion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ModeloSerializacion")), "MIXTO", Ds.Tables("Principal").Rows(0).Item("ModeloSerializacion"))
                    VentArticSerializado = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("VentArtc_Serializado")), False, Ds.Tables("Principal").Rows(0).Item("VentArtc_Serializado"))
                    VentArticIMEI = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("VentArtc_IMEI")), False, Ds.Tables("Principal").Rows(0).Item("VentArtc_IMEI"))

                    ManejaLotes = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaLotes")), False, Ds.Tables("Principal").Rows(0).Item("ManejaLotes"))
                    ManejaUbicaciones = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaUbicaciones")), False, Ds.Tables("Principal").Rows(0).Item("ManejaUbicaciones"))

                    VentaPorUndMed = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("VentaPorUndMed")), False, Ds.Tables("Principal").Rows(0).Item("VentaPorUndMed"))
                    VincularListaPreciaUndMed = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("VincularListaPreciaUndMed")), False, Ds.Tables("Principal").Rows(0).Item("VincularListaPreciaUndMed"))

                    CambioDePrecioPorMG = If(IsDBNull(Ds.Tables(0).Rows(0).Item("CambioDePrecioPorMG")), False, Ds.Tables(0).Rows(0).Item("CambioDePrecioPorMG"))
                    TipoCalcPrecioMargenGanancia = If(IsDBNull(Ds.Tables(0).Rows(0).Item("TipoCalcPrecioMargenGanancia")), "1", Ds.Tables(0).Rows(0).Item("TipoCalcPrecioMargenGanancia"))
                    BusqArtCompPorProveedor = If(IsDBNull(Ds.Tables(0).Rows(0).Item("BusqArtCompPorProveedor")), False, Ds.Tables(0).Rows(0).Item("BusqArtCompPorProveedor"))

                    ' NombreClienteContado and ImpresoraEtiquetadora are assigned without
                    ' IsDBNull, so the Principal row must carry non-null values in both for the
                    ' load to continue past them.
                    NomEmpresaEtiqueta = Ds.Tables("Principal").Rows(0).Item("NombreClienteContado")
                    RedondearPrecioEtiqueta = If(IsDBNull(Ds.Tables(0).Rows(0).Item("FiltrarCedula")), False, Ds.Tables(0).Rows(0).Item("FiltrarCedula"))
                    ImpresoraZPL = If(IsDBNull(Ds.Tables(0).Rows(0).Item("EtiquetedoraZPL")), False, Ds.Tables(0).Rows(0).Item("EtiquetedoraZPL"))
                    ImpresoraEtiquetadora = Ds.Tables("Principal").Rows(0).Item("ImpresoraEtiquetadora")
                    PuertoLibreImpuesto = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("PuertoLibreImpuesto")), False, Ds.Tables("Principal").Rows(0).Item("PuertoLibreImpuesto"))

                    ' FactDeTercero, RedondearPreciosExactos and the four flags after them are
                    ' optional: each is read only if its column exists, and the current value
                    ' stays otherwise.
                    If Ds.Tables("Principal").Columns.Contains("FactDeTercero") Then DocATerceros = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("FactDeTercero")), False, Ds.Tables("Principal").Rows(0).Item("FactDeTercero"))

                    ' A DBNull RedondearPreciosExactos yields True, matching its initialiser,
                    ' whereas the other optional flags fall back to False.
                    If Ds.Tables("Principal").Columns.Contains("RedondearPreciosExactos") Then RedondearPreciosExactos = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("RedondearPreciosExactos")), True, Ds.Tables("Principal").Rows(0).Item("RedondearPreciosExactos"))

                    If Ds.Tables("Principal").Columns.Contains("ManejaMotivosDescuentos") Then ManejaMotivosDescuentos = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaMotivosDescuentos")), False, Ds.Tables("Principal").Rows(0).Item("ManejaMotivosDescuentos"))
                    If Ds.Tables("Principal").Columns.Contains("ManejaMotivosCambioPrecio") Then ManejaMotivosCambioPrecio = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaMotivosCambioPrecio")), False, Ds.Tables("Principal").Rows(0).Item("ManejaMotivosCambioPrecio"))
                    If Ds.Tables("Principal").Columns.Contains("ReferenciaCliente") Then ReferenciaCliente = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ReferenciaCliente")), False, Ds.Tables("Principal").Rows(0).Item("ReferenciaCliente"))
                    If Ds.Tables("Principal").Columns.Contains("ManejaCanalesDeVenta") Then ManejaCanalesDeVenta = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaCanalesDeVenta")), False, Ds.Tables("Principal").Rows(0).Item("ManejaCanalesDeVenta"))

                    ' Modulos
                    Modulos.ManejaFacturacionACredito = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaFacturacionACredito")), False, Ds.Tables("Principal").Rows(0).Item("ManejaFacturacionACredito"))
                    ' The Modulos flags fall back to False on DBNull; ManejaSaldoAfavor is read
                    ' the same way but only here, not in the reload.
                    Modulos.ManejaCotizacion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaCotizacion")), False, Ds.Tables("Principal").Rows(0).Item("ManejaCotizacion"))
                    Modulos.ReimprimeFactura = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ReimprimeFactura")), False, Ds.Tables("Principal").Rows(0).Item("ReimprimeFactura"))
                    Modulos.ManejaSaldoAfavor = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaSaldoAfavor")), False, Ds.Tables("Principal").Rows(0).Item("ManejaSaldoAfavor"))
                    Modulos.ManejaNDebito = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaNotaDebito")), False, Ds.Tables("Principal").Rows(0).Item("ManejaNotaDebito"))
                    Modulos.ManejaOrdenDeEntrega = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaOrdenDeEntrega")), False, Ds.Tables("Principal").Rows(0).Item("ManejaOrdenDeEntrega"))
                    Modulos.NotaCredito.ManejaMotivoNC = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaMotivosNC")), False, Ds.Tables("Principal").Rows(0).Item("ManejaMotivosNC"))
                    ' DiasvigenciaNotaCredito and CantdiasvigenciaNC use bare CBool and CInt, so
                    ' both must be non-null; CInt of a fractional number uses banker's rounding,
                    ' so 2.5 becomes 2 and 3.5 becomes 4.
                    Modulos.NotaCredito.DiasVigenciaNotaCredito = CBool(Ds.Tables("Principal").Rows(0).Item("DiasvigenciaNotaCredito"))
                    Modulos.NotaCredito.CantDiasVigenciaNC = CInt(Ds.Tables("Principal").Rows(0).Item("CantdiasvigenciaNC"))

                    ' These three reads use Tables(0) and so depend on Principal being the first
                    ' table in the dataset.
                    Modulos.ConfimacionCambioPrecios = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ConfimacionCambioPrecios")), False, Ds.Tables(0).Rows(0).Item("ConfimacionCambioPrecios"))
                    Modulos.ActivarMaestrosConERP = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ActivarMaestrosConERP")), False, Ds.Tables(0).Rows(0).Item("ActivarMaestrosConERP"))
                    Modulos.ActivarTransInveConERP = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ActivarTransInveConERP")), False, Ds.Tables(0).Rows(0).Item("ActivarTransInveConERP"))

                    ' Lista de precios
                    ListaPrecio.CodListaPrecioSap = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CodListaPrecio")), "1", Ds.Tables("Principal").Rows(0).Item("CodListaPrecio"))
                    ListaPrecio.NomListaPrecioSap = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ListaPrecio")), "Lista de precios 1", Ds.Tables("Principal").Rows(0).Item("ListaPrecio"))
                    ListaPrecio.ManejaListasdePrecios = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaListasPrecio")), False, Ds.Tables("Principal").Rows(0).Item("ManejaListasPrecio"))
                    ListaPrecio.ManejaListaPrecioAgentesRetencion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaListaPrecioAgentesRetencion")), False, Ds.Tables("Principal").Rows(0).Item("ManejaListaPrecioAgentesRetencion"))
                    ListaPrecio.CodListaPreciosRetencion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CodListaPreciosRetencion")), ListaPrecio.CodListaPrecioSap, Ds.Tables("Principal").Rows(0).Item("CodListaPreciosRetencion"))

                    ' When ManejaListasPrecio is False the Mayor code mirrors the main one, so
                    ' CodListaPrecio "3" gives CodListaPrecioMayor "3"; when it is True the
                    ' CodListaPrecioMayor column is read, falling back to "1".
                    If ListaPrecio.ManejaListasdePrecios = False Then
                        ListaPrecio.CodListaPrecioMayor = ListaPrecio.CodListaPrecioSap
                    Else
                        ListaPrecio.CodListaPrecioMayor = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CodListaPrecioMayor")), "1", Ds.Tables("Principal").Rows(0).Item("CodListaPrecioMayor"))
                    End If

                    ' CodListaBs falls back to "-1", the same text as the ListaPreciosSettings
                    ' initialiser.
                    ListaPrecio.CodListaDePrecioBs = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CodListaBs")), "-1", Ds.Tables("Principal").Rows(0).Item("CodListaBs"))

                    'Tasas de Cambio
                    TasaCambio.TasaUsd = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TasaDolar")), 1, Ds.Tables("Principal").Rows(0).Item("TasaDolar"))
                    ' TasaUsdResp is copied from TasaUsd right after it is read, so at the end of
                    ' each load both hold the same rate; a TasaDolar of 36.5 sets both to 36.5,
                    ' and a DBNull sets both to 1.
                    TasaCambio.TasaUsdResp = TasaCambio.TasaUsd
                    TasaCambio.TasaUsd_Alt = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TasaAlterna")), 1, Ds.Tables("Principal").Rows(0).Item("TasaAlterna"))
                    TasaCambio.TasaEuro = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TasaEuro")), 1, Ds.Tables("Principal").Rows(0).Item("TasaEuro"))
                    TasaCambio.TasaPesos = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TasaCOP")), 1, Ds.Tables("Principal").Rows(0).Item("TasaCOP"))
                    TasaCambio.ManejaTasaAlterna = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaTasaAlterna")), False, Ds.Tables("Principal").Rows(0).Item("ManejaTasaAlterna"))

                    'Interfaces
                    Interfaces.InterfacePOS = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("Interface")), "1", Ds.Tables("Principal").Rows(0).Item("Interface"))
                    Interfaces.VisorClienteActivo = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("VisorSecundario")), False, Ds.Tables("Principal").Rows(0).Item("VisorSecundario"))
                    Interfaces.PreVisualizarAlCargarPorBuscador = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("PreVisualizarAlCargarPorBuscador")), False, Ds.Tables("Principal").Rows(0).Item("PreVisualizarAlCargarPorBuscador"))
                    Interfaces.BuscarArtPorSerial = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("BuscarArtPorSerial")), False, Ds.Tables("Principal").Rows(0).Item("BuscarArtPorSerial"))
                    Interfaces.CambiarMonedaVisual = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CambiarMonedaVisulizacionFront")), False, Ds.Tables("Principal").Rows(0).Item("CambiarMonedaVisulizacionFront"))
                    Interfaces.MonedaVisualizaion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("MonedaVisualizaion")), "USD", Ds.Tables("Principal").Rows(0).Item("MonedaVisualizaion"))
                    Interfaces.TeoricoVisible = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TeoricoVisible")), False, Ds.Tables("Principal").Rows(0).Item("TeoricoVisible"))
                    Interfaces.VisibleCOP = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("COPVisible")), False, Ds.Tables("Principal").Rows(0).Item("COPVisible"))
                    Interfaces.VisibleTasaCambio = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TasaVisible")), False, Ds.Tables("Principal").Rows(0).Item("TasaVisible"))
                    ' NumDecimalesCantidad falls back to 2; a fractional column value is converted
                    ' to Integer by late binding with the same rounding as CInt.
                    Interfaces.NumDecimalesCantidad = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("NumDecimalesCantidad")), 2, Ds.Tables("Principal").Rows(0).Item("NumDecimalesCantidad"))
                    ' VistaPreviaArticulos and DirectorioVistaPrevia use bare CBool and CStr, so
                    ' DBNull in either throws.
                    Interfaces.VistaPreviaArticulos = CBool(Ds.Tables("Principal").Rows(0).Item("VistaPreviaArticulos"))
                    Interfaces.DirectorioVistaPrevia = CStr(Ds.Tables("Principal").Rows(0).Item("DirectorioVistaPrevia"))
                    ' LockedTimeBO falls back to "5" here although the InterfacesSettings
                    ' initialiser is "Nunca", so TimeLocked reads "Nunca" only if no load reached
                    ' this line or the column holds that text.
                    Interfaces.TimeLocked = If(IsDBNull(Ds.Tables(0).Rows(0).Item("LockedTimeBO")), "5", Ds.Tables(0).Rows(0).Item("LockedTimeBO"))
                    Interfaces.ReporteInvPorMarca = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ReporteInvPorMarca")), False, Ds.Tables(0).Rows(0).Item("ReporteInvPorMarca"))
                    Interfaces.CalculadorDenomEfectivo = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CalculadorDenomEfectivo")), False, Ds.Tables("Principal").Rows(0).Item("CalculadorDenomEfectivo"))
                    Interfaces.DesglosarArqueoTransBancaria = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("DesglosarArqueoTransBancaria")), False, Ds.Tables("Principal").Rows(0).Item("DesglosarArqueoTransBancaria"))

                    'ERP
                    ERP.TipoConexion = If(IsDBNull(Ds.Tables(0).Rows(0).Item("TipoConexion")), "Local", Ds.Tables(0).Rows(0).Item("TipoConexion"))
                    ' UrlERP falls back to Globales.Ws.Url on DBNull, the same fallback
                    ' UrlConsolidado uses.
                    ERP.UrlERP = If(IsDBNull(Ds.Tables(0).Rows(0).Item("UrlERP")), Globales.Ws.Url, Ds.Tables(0).Rows(0).Item("UrlERP"))
                    ' IntervaloFechaSinc falls back to 0, matching the ERPSettings initialiser.
                    ERP.IntervaloFechaSinc = If(IsDBNull(Ds.Tables(0).Rows(0).Item("IntervaloFechaSinc")), 0, Ds.Tables(0).Rows(0).Item("IntervaloFechaSinc"))

                    ' E-mail
                    Email.SMTP = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("SMTP")), "SMTP.GMAIL.COM", Ds.Tables("Principal").Rows(0).Item("SMTP"))
                    Email.Puerto = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("Puerto")), "587", Ds.Tables("Principal").Rows(0).Item("Puerto"))

                    'SMS
                    SMS.ActivarSms = Ds.Tables("Principal").Rows(0).Item("ActivarSms")
                    SMS.ActivarSmsMaxPorcDesc = Ds.Tables("Principal").Rows(0).Item("ActivarSmsMaxPorcDesc")
                    ' UserSMS and TokenSMS, unlike the two SMS flags above, fall back to empty
                    ' text on DBNull.
                    SMS.UsuarioSMS = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("UserSMS")), "", Ds.Tables("Principal").Rows(0).Item("UserSMS"))
                    SMS.PasswordSMS = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TokenSMS")), "", Ds.Tables("Principal").Rows(0).Item("TokenSMS"))

                    'WhatsAppAPI
                    Whatsapp.PassWAAPI = CStr(Ds.Tables("Principal").Rows(0).Item("PassWAAPI"))
                    Whatsapp.UrlWhatsAppAPI = CStr(Ds.Tables("Principal").Rows(0).Item("UrlWhatsAppAPI"))

                    'IGTF
                    IGTF.CobrarIGTF = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CobrarIGTF")), "S", Ds.Tables("Principal").Rows(0).Item("CobrarIGTF"))
                    IGTF.PorcIGTF = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("PorcIGTF")), 0, Ds.Tables("Principal").Rows(0).Item("PorcIGTF"))
                    IGTF.DesglosaIGTFPagoNC = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("DesglosaIGTFPagoNC")), False, Ds.Tables("Principal").Rows(0).Item("DesglosaIGTFPagoNC"))
                    IGTF.CobrarIGTFEnTransfOM = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CobrarIGTFEnTransfOM")), False, Ds.Tables("Principal").Rows(0).Item("CobrarIGTFEnTransfOM"))

                    'Logo Crystal
                    VerificaLogoReporte()

                    ' Clear runs before the table test, so a result without an Almacen table, or
                    ' with an empty one, leaves no warehouses rather than the previous list.
                    ConfigAlmacenes.Clear()
                    If Ds.Tables.Contains("Almacen") AndAlso Ds.Tables("Almacen").Rows.Count > 0 Then

                        For Each rowTala As DataRow In Ds.Tables("Almacen").Rows
                            ' Each row becomes one Almacen: CodigoAlmacen goes through CStr and
                            ' must be non-null, a DBNull name becomes "" and a DBNull
                            ' AlmacenPrincipal becomes False. Duplicate codes are added as
                            ' separate entries, since nothing checks for them.
                            ConfigAlmacenes.Add(New Almacen(CStr(rowTala("CodigoAlmacen")), If(Not IsDBNull(rowTala("NombreAlmacen")), CStr(rowTala("NombreAlmacen")), ""), If(Not IsDBNull(rowTala("AlmacenPrincipal")), CBool(rowTala("AlmacenPrincipal")), False)))

                        Next

                    End If

                    'Sucursales
                    If Ds.Tables.Contains("Sucursal") AndAlso Ds.Tables("Sucursal").Rows.Count > 0 Then
                        ' Only the first Sucursal row is used; without a Sucursal table or rows
                        ' the branch settings keep their current values, unlike the warehouse
                        ' list, which is cleared. CodigoSucursal, NombreSucursal and BPLId must be
                        ' non-null for CStr.
                        Sucursal.CodSucursal = CStr(Ds.Tables("Sucursal").Rows(0)("CodigoSucursal"))
                        Sucursal.NombreSucursal = CStr(Ds.Tables("Sucursal").Rows(0)("NombreSucursal"))
                        Sucursal.BPLId = CStr(Ds.Tables("Sucursal").Rows(0)("BPLId"))
                        Sucursal.Principal = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Principal")), False, Ds.Tables("Sucursal").Rows(0)("Principal"))
                        Sucursal.Sociedad = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Sociedad")), "", Ds.Tables("Sucursal").Rows(0)("Sociedad"))
                        Sucursal.Centro = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Centro")), "", Ds.Tables("Sucursal").Rows(0)("Centro"))
                        Sucursal.Division = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Division")), "", Ds.Tables("Sucursal").Rows(0)("Division"))
                        ' Mandante falls back to 400 and Pais to "VE", the same as the
                        ' SucursalSettings initialisers.
                        Sucursal.Mandante = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Mandante")), 400, Ds.Tables("Sucursal").Rows(0)("Mandante"))
                        Sucursal.Pais = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Pais")), "VE", Ds.Tables("Sucursal").Rows(0)("Pais"))
                        Sucursal.OrganizacionVentas = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("OrganizacionVentas")), "", Ds.Tables("Sucursal").Rows(0)("OrganizacionVentas"))
                        Sucursal.CanalDistribucion = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("CanalDistribucion")), "", Ds.Tables("Sucursal").Rows(0)("CanalDistribucion"))
                    End If

                    ' The extra-field list is cleared and rebuilt like the warehouses;
                    ' CodigoCampo, Activo, VisibleFront and VinculadoATabla must be non-null,
                    ' while a DBNull NombrePersonalizado becomes "".
                    CamposAdicionales.Clear()
                    If Ds.Tables.Contains("ConfigCamposAdicionales") AndAlso Ds.Tables("ConfigCamposAdicionales").Rows.Count > 0 Then
                        For Each row As DataRow In Ds.Tables("ConfigCamposAdicionales").Rows
                            CamposAdicionales.Add(New ConfigCamposAdicionales(CStr(row("CodigoCampo")), CBool(row("Activo")), CBool(row("VisibleFront")), If(Not IsDBNull(row("NombrePersonalizado")), CStr(row("NombrePersonalizado")), ""), CBool(row("VinculadoATabla"))))
                        Next
                    End If

                End If
            End If

        Catch ex As Exception
            ' msg_app_error supplies the message box title; the text joins a fixed Spanish
            ' sentence with the exception message, and execution then goes on to the fiscal
            ' printer step.
            MsgBox("No se pudo cargar la parametrización: " & ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
        ' This second Try runs whether or not the load above succeeded, and any exception from
        ' SetDatosImpresoraFiscal is discarded without a message.
        Try
            ImpresoraFiscal.SetDatosImpresoraFiscal()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the Principal row into a subset of the settings, with the same fallbacks and the
    ''' same single Try as CargarParametrizacion. It skips the email lookup and VHK, the ERP type
    ''' and culture fields, the SENIAT filter, and several inventory, serialisation and interface
    ''' flags, so those keep the values from the last full load. ManejaListasdePrecios is not
    ''' re-read either, and LogoReportes is stored as read, without VerificaLogoReporte.
    ''' </summary>
    Sub RecargarParametrizacion()
        Try
            Dim Ds As DataSet
            Ds = New DataSet
            Ds = Ws.GetParametrizacionSelectAll()

            ' Same guards as the full load: an empty dataset or an empty Principal table changes
            ' nothing and shows no message, while a missing Principal table throws into the Catch.
            If Ds.Tables.Count > 0 Then
                If Ds.Tables("Principal").Rows.Count > 0 Then
                    ' Item(0) reads the first column by position, as in the full load.
                    IdParametrizacion = CStr(Ds.Tables("Principal").Rows(0).Item(0))
                    ' Because VerificaLogoReporte is not called here, a LogoReportes value naming
                    ' a missing file or an unlisted extension stays as read until the next full
                    ' load.
                    LogoReportes = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("LogoReportes")), "Logo.Png", Ds.Tables("Principal").Rows(0).Item("LogoReportes"))
                    CodMonedaSap = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CodMoneda")), "01", Ds.Tables("Principal").Rows(0).Item("CodMoneda"))
                    UrlConsolidado = If(IsDBNull(Ds.Tables(0).Rows(0).Item("UrlConsolidado")), Globales.Ws.Url, Ds.Tables(0).Rows(0).Item("UrlConsolidado"))
                    FormatoFacturacion = If(IsDBNull(Ds.Tables(0).Rows(0).Item("FormatoFacturacion")), "1", Ds.Tables(0).Rows(0).Item("FormatoFacturacion"))
                    ReporteConsolidado = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ReporteConsolidado")), False, Ds.Tables(0).Rows(0).Item("ReporteConsolidado"))
                    GrupoArtFiltroAjuste = CStr(Ds.Tables("Principal").Rows(0).Item("GrupoArtFiltroAjuste"))
                    PorcNotifDifUltimoCostoCompra = If(IsDBNull(Ds.Tables(0).Rows(0).Item("PorcNotifDifUltimoCostoCompra")), 0, Ds.Tables(0).Rows(0).Item("PorcNotifDifUltimoCostoCompra"))

                    ImprimePrecuenta = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ImprimeRecibos")), False, Ds.Tables("Principal").Rows(0).Item("ImprimeRecibos"))

                    FacturarNegativo = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("FacturarNegativo")), True, Ds.Tables("Principal").Rows(0).Item("FacturarNegativo"))
                    AutFacturarNegativo = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AutFacturarNegativo")), "NO", Ds.Tables("Principal").Rows(0).Item("AutFacturarNegativo")).ToString.ToUpper = "SI"
                    AutVentasSuperiores = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AutVentasSuperiores")), False, Ds.Tables("Principal").Rows(0).Item("AutVentasSuperiores"))
                    CantLimiteSinAut = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CantLimiteSinAut")), 99999, Ds.Tables("Principal").Rows(0).Item("CantLimiteSinAut"))
                    AutBusquedaArticulos = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AutBusquedaArticulos")), "NO", Ds.Tables("Principal").Rows(0).Item("AutBusquedaArticulos")).ToString.ToUpper = "SI"
                    AutConsultaPrecios = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AutConsultaPrecios")), "NO", Ds.Tables("Principal").Rows(0).Item("AutConsultaPrecios")).ToString.ToUpper = "SI"

                    If Ds.Tables("Principal").Columns.Contains("ForzarCierreSplash") Then ForzarCierreSplash = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ForzarCierreSplash")), False, Ds.Tables("Principal").Rows(0).Item("ForzarCierreSplash"))
                    If Ds.Tables("Principal").Columns.Contains("RestarVueltosArqueo") Then RestarVueltosArqueo = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("RestarVueltosArqueo")), False, Ds.Tables("Principal").Rows(0).Item("RestarVueltosArqueo"))

                    MaxPorcentajeDesc = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("MaxPorcentajeDescNoAutorizado")), 99.9999, Ds.Tables("Principal").Rows(0).Item("MaxPorcentajeDescNoAutorizado"))
                    TipoEnvioAutorizacion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TipoNotificacionClaveEspecial")), "EMAIL", Ds.Tables("Principal").Rows(0).Item("TipoNotificacionClaveEspecial"))
                    CantidadMinimaExibicion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CantidadMinimaExibicion")), 0, Ds.Tables("Principal").Rows(0).Item("CantidadMinimaExibicion"))
                    CantidadMinimaStock = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CantidadMinimaStock")), 0, Ds.Tables("Principal").Rows(0).Item("CantidadMinimaStock"))
                    ReservarMercancia = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ReservarMercancia")), False, Ds.Tables("Principal").Rows(0).Item("ReservarMercancia"))
                    CantidadArticulosFormaLibre = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CantidadMaxFormaLibre")), 15, Ds.Tables("Principal").Rows(0).Item("CantidadMaxFormaLibre"))
                    SumaRetencionEnPago = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("SumaRetencionEnPago")), False, Ds.Tables("Principal").Rows(0).Item("SumaRetencionEnPago"))

                    ManejaComision = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ManejaComision")), False, Ds.Tables(0).Rows(0).Item("ManejaComision"))

                    If Ds.Tables("Principal").Columns.Contains("ManejaRepartidor") Then ManejaRepartidor = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaRepartidor")), False, Ds.Tables("Principal").Rows(0).Item("ManejaRepartidor"))

                    ImprimirDocAuto = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ImprimirDocAuto")), True, Ds.Tables("Principal").Rows(0).Item("ImprimirDocAuto"))
                    AutoImprimirCopiaDocFiscal = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("AutoImprimirCopiaDocFiscal")), False, Ds.Tables("Principal").Rows(0).Item("AutoImprimirCopiaDocFiscal"))
                    BusquedaEspecificaReimpresion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("BusquedaEspecificaReimpresion")), False, Ds.Tables("Principal").Rows(0).Item("BusquedaEspecificaReimpresion"))
                    ManejaVendedorCobro = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaVendedorCobro")), False, Ds.Tables("Principal").Rows(0).Item("ManejaVendedorCobro"))
                    CondicionPagoCashea = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CondicionPagoCashea")), False, Ds.Tables("Principal").Rows(0).Item("CondicionPagoCashea"))
                    MetodoGestionInv = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("MetodoGestionInv")), "FIFO", Ds.Tables("Principal").Rows(0).Item("MetodoGestionInv"))
                    ReporteSerialLoteFactura = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ReporteSerialLoteFactura")), False, Ds.Tables("Principal").Rows(0).Item("ReporteSerialLoteFactura"))
                    EmailObligatorio = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("EmailObligatorio")), False, Ds.Tables("Principal").Rows(0).Item("EmailObligatorio"))
                    ManejaDocNoFiscal = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaDocNoFiscal")), False, Ds.Tables("Principal").Rows(0).Item("ManejaDocNoFiscal"))
                    DocNFDefault = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("DocNFDefault")), False, Ds.Tables("Principal").Rows(0).Item("DocNFDefault"))
                    TipoDocNoFiscal = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TipoNotaEntrega")), "R", Ds.Tables("Principal").Rows(0).Item("TipoNotaEntrega"))
                    EmiteOrdenDespacho = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ImprimeOrdenDespacho")), False, Ds.Tables("Principal").Rows(0).Item("ImprimeOrdenDespacho"))
                    TipoOrdenDespacho = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TipoOrdenDespacho")), "T", Ds.Tables("Principal").Rows(0).Item("TipoOrdenDespacho"))

                    ' The reload reads CambioDePrecioPorMG but not TipoCalcPrecioMargenGanancia,
                    ' which the full load reads right after it.
                    CambioDePrecioPorMG = If(IsDBNull(Ds.Tables(0).Rows(0).Item("CambioDePrecioPorMG")), False, Ds.Tables(0).Rows(0).Item("CambioDePrecioPorMG"))

                    NomEmpresaEtiqueta = Ds.Tables("Principal").Rows(0).Item("NombreClienteContado")
                    ManejaDocFinanciero = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaDocFinanciero")), False, Ds.Tables("Principal").Rows(0).Item("ManejaDocFinanciero"))
                    RedondearPrecioEtiqueta = If(IsDBNull(Ds.Tables(0).Rows(0).Item("FiltrarCedula")), False, Ds.Tables(0).Rows(0).Item("FiltrarCedula"))
                    ImpresoraZPL = If(IsDBNull(Ds.Tables(0).Rows(0).Item("EtiquetedoraZPL")), False, Ds.Tables(0).Rows(0).Item("EtiquetedoraZPL"))
                    ImpresoraEtiquetadora = Ds.Tables("Principal").Rows(0).Item("ImpresoraEtiquetadora")
                    PuertoLibreImpuesto = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("PuertoLibreImpuesto")), False, Ds.Tables("Principal").Rows(0).Item("PuertoLibreImpuesto"))
                    BusqArtCompPorProveedor = If(IsDBNull(Ds.Tables(0).Rows(0).Item("BusqArtCompPorProveedor")), False, Ds.Tables(0).Rows(0).Item("BusqArtCompPorProveedor"))

                    If Ds.Tables("Principal").Columns.Contains("FactDeTercero") Then DocATerceros = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("FactDeTercero")), False, Ds.Tables("Principal").Rows(0).Item("FactDeTercero"))

                    If Ds.Tables("Principal").Columns.Contains("RedondearPreciosExactos") Then RedondearPreciosExactos = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("RedondearPreciosExactos")), True, Ds.Tables("Principal").Rows(0).Item("RedondearPreciosExactos"))


                    ' Modulos
                    Modulos.ManejaFacturacionACredito = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaFacturacionACredito")), False, Ds.Tables("Principal").Rows(0).Item("ManejaFacturacionACredito"))
                    ' ManejaSaldoAfavor is the one Modulos flag the full load sets that this
                    ' reload leaves alone.
                    Modulos.ManejaCotizacion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaCotizacion")), False, Ds.Tables("Principal").Rows(0).Item("ManejaCotizacion"))
                    Modulos.ReimprimeFactura = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ReimprimeFactura")), False, Ds.Tables("Principal").Rows(0).Item("ReimprimeFactura"))
                    Modulos.ManejaNDebito = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaNotaDebito")), False, Ds.Tables("Principal").Rows(0).Item("ManejaNotaDebito"))
                    Modulos.ManejaOrdenDeEntrega = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaOrdenDeEntrega")), False, Ds.Tables("Principal").Rows(0).Item("ManejaOrdenDeEntrega"))
                    Modulos.NotaCredito.ManejaMotivoNC = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaMotivosNC")), False, Ds.Tables("Principal").Rows(0).Item("ManejaMotivosNC"))
                    ' Same non-null requirement as in the full load: CBool and CInt throw on
                    ' DBNull.
                    Modulos.NotaCredito.DiasVigenciaNotaCredito = CBool(Ds.Tables("Principal").Rows(0).Item("DiasvigenciaNotaCredito"))
                    Modulos.NotaCredito.CantDiasVigenciaNC = CInt(Ds.Tables("Principal").Rows(0).Item("CantdiasvigenciaNC"))

                    Modulos.ConfimacionCambioPrecios = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ConfimacionCambioPrecios")), False, Ds.Tables(0).Rows(0).Item("ConfimacionCambioPrecios"))
                    Modulos.ActivarMaestrosConERP = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ActivarMaestrosConERP")), False, Ds.Tables(0).Rows(0).Item("ActivarMaestrosConERP"))
                    Modulos.ActivarTransInveConERP = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ActivarTransInveConERP")), False, Ds.Tables(0).Rows(0).Item("ActivarTransInveConERP"))

                    ' Lista de precios
                    ListaPrecio.CodListaPrecioSap = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CodListaPrecio")), "1", Ds.Tables("Principal").Rows(0).Item("CodListaPrecio"))
                    ListaPrecio.NomListaPrecioSap = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ListaPrecio")), "Lista de precios 1", Ds.Tables("Principal").Rows(0).Item("ListaPrecio"))
                    ListaPrecio.ManejaListaPrecioAgentesRetencion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaListaPrecioAgentesRetencion")), False, Ds.Tables("Principal").Rows(0).Item("ManejaListaPrecioAgentesRetencion"))
                    ListaPrecio.CodListaPreciosRetencion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CodListaPreciosRetencion")), ListaPrecio.CodListaPrecioSap, Ds.Tables("Principal").Rows(0).Item("CodListaPreciosRetencion"))

                    ' ManejaListasdePrecios is not re-read in this method, so this test sees the
                    ' flag from the last CargarParametrizacion, or the False initialiser if none
                    ' ran.
                    If ListaPrecio.ManejaListasdePrecios = False Then
                        ListaPrecio.CodListaPrecioMayor = ListaPrecio.CodListaPrecioSap
                    Else
                        ListaPrecio.CodListaPrecioMayor = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CodListaPrecioMayor")), "1", Ds.Tables("Principal").Rows(0).Item("CodListaPrecioMayor"))
                    End If

                    ListaPrecio.CodListaDePrecioBs = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CodListaBs")), "-1", Ds.Tables("Principal").Rows(0).Item("CodListaBs"))

                    ' Tasas de Cambio
                    TasaCambio.TasaUsd = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TasaDolar")), 1, Ds.Tables("Principal").Rows(0).Item("TasaDolar"))
                    ' TasaUsdResp is reset to the freshly read TasaUsd, so any value written to
                    ' TasaUsdResp since the last load is overwritten.
                    TasaCambio.TasaUsdResp = TasaCambio.TasaUsd
                    TasaCambio.TasaUsd_Alt = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TasaAlterna")), 1, Ds.Tables("Principal").Rows(0).Item("TasaAlterna"))
                    TasaCambio.TasaEuro = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TasaEuro")), 1, Ds.Tables("Principal").Rows(0).Item("TasaEuro"))
                    TasaCambio.TasaPesos = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TasaCOP")), 1, Ds.Tables("Principal").Rows(0).Item("TasaCOP"))
                    TasaCambio.ManejaTasaAlterna = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("ManejaTasaAlterna")), False, Ds.Tables("Principal").Rows(0).Item("ManejaTasaAlterna"))

                    'Interfaces
                    Interfaces.VisorClienteActivo = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("VisorSecundario")), False, Ds.Tables("Principal").Rows(0).Item("VisorSecundario"))
                    Interfaces.PreVisualizarAlCargarPorBuscador = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("PreVisualizarAlCargarPorBuscador")), False, Ds.Tables("Principal").Rows(0).Item("PreVisualizarAlCargarPorBuscador"))
                    Interfaces.MonedaVisualizaion = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("MonedaVisualizaion")), "USD", Ds.Tables("Principal").Rows(0).Item("MonedaVisualizaion"))
                    Interfaces.TeoricoVisible = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TeoricoVisible")), False, Ds.Tables("Principal").Rows(0).Item("TeoricoVisible"))
                    Interfaces.NumDecimalesCantidad = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("NumDecimalesCantidad")), 2, Ds.Tables("Principal").Rows(0).Item("NumDecimalesCantidad"))
                    Interfaces.VistaPreviaArticulos = CBool(Ds.Tables("Principal").Rows(0).Item("VistaPreviaArticulos"))
                    Interfaces.DirectorioVistaPrevia = CStr(Ds.Tables("Principal").Rows(0).Item("DirectorioVistaPrevia"))
                    Interfaces.TimeLocked = If(IsDBNull(Ds.Tables(0).Rows(0).Item("LockedTimeBO")), "5", Ds.Tables(0).Rows(0).Item("LockedTimeBO"))
                    Interfaces.ReporteInvPorMarca = If(IsDBNull(Ds.Tables(0).Rows(0).Item("ReporteInvPorMarca")), False, Ds.Tables(0).Rows(0).Item("ReporteInvPorMarca"))
                    Interfaces.CalculadorDenomEfectivo = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CalculadorDenomEfectivo")), False, Ds.Tables("Principal").Rows(0).Item("CalculadorDenomEfectivo"))
                    Interfaces.DesglosarArqueoTransBancaria = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("DesglosarArqueoTransBancaria")), False, Ds.Tables("Principal").Rows(0).Item("DesglosarArqueoTransBancaria"))


                    'ERP
                    ERP.TipoConexion = If(IsDBNull(Ds.Tables(0).Rows(0).Item("TipoConexion")), "Local", Ds.Tables(0).Rows(0).Item("TipoConexion"))
                    ERP.UrlERP = If(IsDBNull(Ds.Tables(0).Rows(0).Item("UrlERP")), Globales.Ws.Url, Ds.Tables(0).Rows(0).Item("UrlERP"))
                    ERP.IntervaloFechaSinc = If(IsDBNull(Ds.Tables(0).Rows(0).Item("IntervaloFechaSinc")), 0, Ds.Tables(0).Rows(0).Item("IntervaloFechaSinc"))

                    ' E-mail
                    Email.SMTP = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("SMTP")), "SMTP.GMAIL.COM", Ds.Tables("Principal").Rows(0).Item("SMTP"))
                    Email.Puerto = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("Puerto")), "587", Ds.Tables("Principal").Rows(0).Item("Puerto"))

                    'SMS
                    SMS.ActivarSms = Ds.Tables("Principal").Rows(0).Item("ActivarSms")
                    SMS.ActivarSmsMaxPorcDesc = Ds.Tables("Principal").Rows(0).Item("ActivarSmsMaxPorcDesc")
                    SMS.UsuarioSMS = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("UserSMS")), "", Ds.Tables("Principal").Rows(0).Item("UserSMS"))
                    SMS.PasswordSMS = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("TokenSMS")), "", Ds.Tables("Principal").Rows(0).Item("TokenSMS"))

                    'WhatsAppAPI
                    Whatsapp.PassWAAPI = CStr(Ds.Tables("Principal").Rows(0).Item("PassWAAPI"))
                    Whatsapp.UrlWhatsAppAPI = CStr(Ds.Tables("Principal").Rows(0).Item("UrlWhatsAppAPI"))

                    'IGTF
                    IGTF.CobrarIGTF = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CobrarIGTF")), "S", Ds.Tables("Principal").Rows(0).Item("CobrarIGTF"))
                    IGTF.PorcIGTF = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("PorcIGTF")), 0, Ds.Tables("Principal").Rows(0).Item("PorcIGTF"))
                    IGTF.DesglosaIGTFPagoNC = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("DesglosaIGTFPagoNC")), False, Ds.Tables("Principal").Rows(0).Item("DesglosaIGTFPagoNC"))
                    IGTF.CobrarIGTFEnTransfOM = If(IsDBNull(Ds.Tables("Principal").Rows(0).Item("CobrarIGTFEnTransfOM")), False, Ds.Tables("Principal").Rows(0).Item("CobrarIGTFEnTransfOM"))

                    'Arma Almacenes
                    ConfigAlmacenes.Clear()
                    ' The list was emptied just above, so a reload whose result has no Almacen
                    ' rows leaves ConfigAlmacenes empty.
                    If Ds.Tables.Contains("Almacen") AndAlso Ds.Tables("Almacen").Rows.Count > 0 Then

                        For Each rowTala As DataRow In Ds.Tables("Almacen").Rows
                            ConfigAlmacenes.Add(New Almacen(CStr(rowTala("CodigoAlmacen")), If(Not IsDBNull(rowTala("NombreAlmacen")), CStr(rowTala("NombreAlmacen")), ""), If(Not IsDBNull(rowTala("AlmacenPrincipal")), CBool(rowTala("AlmacenPrincipal")), False)))

                        Next
                    End If

                    'Sucursales
                    If Ds.Tables.Contains("Sucursal") AndAlso Ds.Tables("Sucursal").Rows.Count > 0 Then
                        ' As in the full load, only the first Sucursal row is read, and a missing
                        ' or empty table leaves the branch values unchanged.
                        Sucursal.CodSucursal = CStr(Ds.Tables("Sucursal").Rows(0)("CodigoSucursal"))
                        Sucursal.NombreSucursal = CStr(Ds.Tables("Sucursal").Rows(0)("NombreSucursal"))
                        Sucursal.BPLId = CStr(Ds.Tables("Sucursal").Rows(0)("BPLId"))
                        Sucursal.Principal = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Principal")), False, Ds.Tables("Sucursal").Rows(0)("Principal"))
                        Sucursal.Sociedad = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Sociedad")), "", Ds.Tables("Sucursal").Rows(0)("Sociedad"))
                        Sucursal.Centro = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Centro")), "", Ds.Tables("Sucursal").Rows(0)("Centro"))
                        Sucursal.Division = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Division")), "", Ds.Tables("Sucursal").Rows(0)("Division"))
                        Sucursal.Mandante = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Mandante")), 400, Ds.Tables("Sucursal").Rows(0)("Mandante"))
                        Sucursal.Pais = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("Pais")), "VE", Ds.Tables("Sucursal").Rows(0)("Pais"))
                        Sucursal.OrganizacionVentas = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("OrganizacionVentas")), "", Ds.Tables("Sucursal").Rows(0)("OrganizacionVentas"))
                        Sucursal.CanalDistribucion = If(IsDBNull(Ds.Tables("Sucursal").Rows(0)("CanalDistribucion")), "", Ds.Tables("Sucursal").Rows(0)("CanalDistribucion"))

                    End If
                    ' Extra fields are rebuilt from scratch on every reload; entries added to
                    ' CamposAdicionales by other code since the last load are dropped by this
                    ' Clear.
                    CamposAdicionales.Clear()
                    If Ds.Tables.Contains("ConfigCamposAdicionales") AndAlso Ds.Tables("ConfigCamposAdicionales").Rows.Count > 0 Then
                        For Each row As DataRow In Ds.Tables("ConfigCamposAdicionales").Rows
                            CamposAdicionales.Add(New ConfigCamposAdicionales(CStr(row("CodigoCampo")), CBool(row("Activo")), CBool(row("VisibleFront")), If(Not IsDBNull(row("NombrePersonalizado")), CStr(row("NombrePersonalizado")), ""), CBool(row("VinculadoATabla"))))
                        Next
                    End If

                End If
            End If

        Catch ex As Exception
            ' Same handling as the full load, with a message saying the reload failed.
            MsgBox("No se pudo recargar la parametrización: " & ex.Message, MsgBoxStyle.Critical, msg_app_error)
        End Try
        ' As after the full load, the fiscal printer step runs unconditionally and its exceptions
        ' are swallowed.
        Try
            ImpresoraFiscal.SetDatosImpresoraFiscal()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Checks that LogoReportes names an image under the application's Reportes\crystal folder or
    ''' its subfolders, and leaves "Logo.Png" in it whenever it cannot confirm one. Only
    ''' CargarParametrizacion calls it, right after LogoReportes is read. Each candidate extension
    ''' is upper-cased with its leading dot and looked up in FormatoImagenCrystal.
    ''' </summary>
    Private Sub VerificaLogoReporte()
        ' valida records whether a usable file was found; any path that leaves it False ends with
        ' the "Logo.Png" fallback at the bottom.
        Dim valida As Boolean = False
        Try
            ' My.Application.Info.DirectoryPath is the folder of the running executable; if
            ' Reportes\crystal is missing, Directory.GetFiles throws DirectoryNotFoundException
            ' and the outer Catch resets the name.
            Dim directorioReporte As String = My.Application.Info.DirectoryPath & "\Reportes\crystal\"
            Dim fileEntries As String()
            Dim ext As String
            ' Splitting on "." picks the branch: "Empresa.jpg" gives two parts and is checked as a
            ' full file name, while "Empresa" gives one part and is searched as "Empresa.*". A
            ' name with more dots, such as "mi.logo.png", still uses only the last part as the
            ' extension.
            Dim auxLogo As String() = LogoReportes.Split(".")
            If auxLogo.Count > 1 Then
                ext = "." & auxLogo(auxLogo.Length - 1)
                ' Mid is 1-based and cuts the extension off the end: for "mi.logo.png", the length
                ' 11 minus 4 for ".png" keeps the first 7 characters, "mi.logo".
                Dim nameLogo As String = Mid(LogoReportes, 1, LogoReportes.Length - ext.Length)
                If FormatoImagenCrystal.Contains(ext.ToUpper) Then
                    ' The pattern is the exact file name, searched recursively; Windows file
                    ' searches ignore case, so "logo.PNG" on disk also matches "Logo.png". When a
                    ' match exists the configured name is kept unchanged.
                    fileEntries = IO.Directory.GetFiles(directorioReporte, nameLogo & ext, IO.SearchOption.AllDirectories)
                    If fileEntries.Length > 0 Then
                        valida = True
                    Else
                        LogoReportes = "Logo.Png"
                    End If
                Else
                    LogoReportes = "Logo.Png"
                End If
            Else
                ' Without an extension, every file named auxLogo(0) with any extension is listed,
                ' subfolders included, and the first one whose extension is accepted wins, in the
                ' order GetFiles returns them.
                fileEntries = IO.Directory.GetFiles(directorioReporte, auxLogo(0) & ".*", IO.SearchOption.AllDirectories)
                If fileEntries.Length > 0 Then
                    For Each item As String In fileEntries
                        ' GetExtension keeps the dot and the file's own casing, so for a file
                        ' Empresa.PNG the stored name becomes "Empresa.PNG"; only the lookup uses
                        ' upper case.
                        ext = IO.Path.GetExtension(item)
                        If FormatoImagenCrystal.Contains(ext.ToUpper) Then

                            Try
                                LogoReportes = auxLogo(0) & ext
                                valida = True
                                Exit For
                            Catch ex As IO.FileNotFoundException

                            End Try
                        End If

                    Next
                Else
                    LogoReportes = "Logo.Png"
                End If
            End If
        Catch ex As Exception
            ' Any exception, such as a missing folder or a LogoReportes of Nothing, lands here and
            ' resets the name.
            LogoReportes = "Logo.Png"
        End Try
        ' Final fallback: reached after a failed check and also after a search where files exist
        ' but none has an accepted extension, which the loop alone would leave unchanged, e.g.
        ' "Empresa" with only Empresa.txt present.
        If valida = False Then
            Try
                LogoReportes = "Logo.Png"
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Module switches; the loaders fill each flag from a Principal column of similar name, falling
    ''' back to False on DBNull, except the credit-note day fields, which need non-null values.
    ''' </summary>
    Class ModulosSettings
        Property ManejaFacturacionACredito As Boolean = False
        Property ManejaCotizacion As Boolean = False
        Property ReimprimeFactura As Boolean = False
        Property ManejaSaldoAfavor As Boolean = False
        Property ManejaNDebito As Boolean = False
        Property ManejaOrdenDeEntrega As Boolean = False
        ''' <summary>
        ''' NotaCredito is created once with its parent and exposed read-only, so the loaders update
        ''' it in place.
        ''' </summary>
        ReadOnly Property NotaCredito As NotaCreditoSettings = New NotaCreditoSettings

        Property ConfimacionCambioPrecios As Boolean = False
        Property ActivarMaestrosConERP As Boolean = False
        Property ActivarTransInveConERP As Boolean = False

        ''' <summary>
        ''' DiasVigenciaNotaCredito is a Boolean switch and CantDiasVigenciaNC holds the day count;
        ''' the loaders set both with CBool and CInt, not with the IsDBNull fallback.
        ''' </summary>
        Class NotaCreditoSettings
            Property ManejaMotivoNC As Boolean = False
            Property DiasVigenciaNotaCredito As Boolean = False
            Property CantDiasVigenciaNC As Integer = 0
        End Class
    End Class

    ''' <summary>
    ''' Branch data from the first row of the Sucursal table; Mandante 400 and Pais "VE" match the
    ''' loaders' DBNull fallbacks.
    ''' </summary>
    Class SucursalSettings
        Property CodSucursal As String = ""
        Property NombreSucursal As String = ""
        Property BPLId As String = ""
        ''' <summary>
        ''' _Principal is stored as Object and converted with CBool on each read of Principal;
        ''' within this class only the Boolean setter and the False initialiser write it.
        ''' </summary>
        Private Property _Principal As Object = False
        Property Sociedad As String = ""
        Property Centro As String = ""
        Property Division As String = ""
        Property Mandante As Integer = 400
        Property Pais As String = "VE"
        Property OrganizacionVentas As String = ""
        Property CanalDistribucion As String = ""

        ''' <summary>
        ''' The loaders pass the column value, or False on DBNull, through the Boolean setter
        ''' parameter, so the conversion happens on the way in and CBool in the getter returns the
        ''' stored Boolean.
        ''' </summary>
        Property Principal As Boolean
            Get
                Return CBool(_Principal)
            End Get
            Set(value As Boolean)
                _Principal = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Exchange rates start at 1, the same value the loaders use when a rate column is DBNull.
    ''' </summary>
    Class TasaCambioSettings
        Property TasaUsd As Decimal = 1
        ''' <summary>
        ''' Both loaders write TasaUsdResp as a copy of TasaUsd at load time.
        ''' </summary>
        Property TasaUsdResp As Decimal = 1
        Property TasaUsd_Alt As Decimal = 1
        Property TasaEuro As Decimal = 1
        Property TasaPesos As Decimal = 1
        Property ManejaTasaAlterna As Boolean = False
    End Class

    ''' <summary>
    ''' Price list codes are text; the loaders can derive CodListaPrecioMayor and
    ''' CodListaPreciosRetencion from CodListaPrecioSap when the related switch is off or the column
    ''' is DBNull.
    ''' </summary>
    Class ListaPreciosSettings
        Property ManejaListasdePrecios As Boolean = False
        Property CodListaPrecioSap As String = ""
        Property NomListaPrecioSap As String = ""
        Property CodListaPrecioMayor As String = ""
        Property ManejaListaPrecioAgentesRetencion As Boolean = False
        Property CodListaPreciosRetencion As String = ""
        Property CodListaDePrecioBs As String = "-1"
    End Class

    ''' <summary>
    ''' EmailNotificacion and PasswordEmailNotificacion come from the second query in
    ''' CargarParametrizacion, SMTP and Puerto from the Principal row, so a reload refreshes only
    ''' the latter two.
    ''' </summary>
    Class EmailSettings
        Property EmailNotificacion As String = ""
        Property PasswordEmailNotificacion As String = ""
        Property Puerto As String = ""
        Property SMTP As String = ""
    End Class

    ''' <summary>
    ''' The SMS flags are kept as text behind Boolean properties: each setter stores CStr(value),
    ''' giving "True" or "False", and each getter turns it back with CBool.
    ''' </summary>
    Class SMS_Settings
        ''' <summary>
        ''' The initialiser assigns the Boolean False to a String, which VB converts to the text
        ''' "False", so ActivarSms reads False before any load.
        ''' </summary>
        Private Property _ActivarSms As String = False
        Private Property _ActivarSmsMaxPorcDesc As String = False
        Property UsuarioSMS As String = ""
        Property PasswordSMS As String = ""

        Property ActivarSms As Boolean
            Get
                Return CBool(_ActivarSms)
            End Get
            Set(value As Boolean)
                _ActivarSms = CStr(value)
            End Set
        End Property

        Property ActivarSmsMaxPorcDesc As Boolean
            Get
                Return CBool(_ActivarSmsMaxPorcDesc)
            End Get
            Set(value As Boolean)
                _ActivarSmsMaxPorcDesc = CStr(value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' WhatsApp values, filled by both loaders through CStr, so neither column may be DBNull.
    ''' </summary>
    Class WhatsappSettings
        Property PassWAAPI As String = ""
        Property UrlWhatsAppAPI As String = ""
    End Class

    ''' <summary>
    ''' Display options; several initialisers (VisibleTasaCambio and TeoricoVisible True, TimeLocked
    ''' "Nunca") differ from the loaders' DBNull fallbacks (False, False and "5").
    ''' </summary>
    Class InterfacesSettings
        Property InterfacePOS As String = "1"
        Property VisibleCOP As Boolean = False
        Property VisibleTasaCambio As Boolean = True
        Property TeoricoVisible As Boolean = True
        Property CambiarMonedaVisual As Boolean = False
        Property PreVisualizarAlCargarPorBuscador As Boolean = False
        Property MonedaVisualizaion As String = "USD"
        Property BuscarArtPorSerial As Boolean = False
        Property NumDecimalesCantidad As Integer = 2
        Property VisorClienteActivo As Boolean = False
        Property VistaPreviaArticulos As Boolean = False
        Property DirectorioVistaPrevia As String = ""
        Property TimeLocked As String = "Nunca"
        Property ReporteInvPorMarca As Boolean = False
        Property CalculadorDenomEfectivo As Boolean = False
        Property DesglosarArqueoTransBancaria As Boolean = False

    End Class

    ''' <summary>
    ''' Tax codes and rates plus header and footer lines for the fiscal printer; the four code and
    ''' rate pairs start as E 0, G 16, R 8 and A 31.
    ''' </summary>
    Class ImpresoraFiscalSettings
        Property CodImp_E As String = "E"
        Property PorcImp_E As Decimal = 0
        Property CodImp_G As String = "G"
        Property PorcImp_G As Decimal = 16
        Property CodImp_R As String = "R"
        Property PorcImp_R As Decimal = 8
        Property CodImp_A As String = "A"
        Property PorcImp_A As Decimal = 31

        Property ComentarioCabecera1 As String = ""
        Property ComentarioCabecera2 As String = ""
        Property ComentarioCabecera3 As String = ""
        Property ComentarioCabecera4 As String = ""
        Property ComentarioCabecera5 As String = ""
        Property ComentarioCabecera6 As String = ""
        Property ComentarioCabecera7 As String = ""
        Property ComentarioCabecera8 As String = ""

        Property ComentarioPie1 As String = ""
        Property ComentarioPie2 As String = ""
        Property ComentarioPie3 As String = ""
        Property ComentarioPie4 As String = ""
        Property ComentarioPie5 As String = ""
        Property ComentarioPie6 As String = ""
        Property ComentarioPie7 As String = ""
        Property ComentarioPie8 As String = ""


        Property PrintCodBarra As Boolean = False
        Property FormatoCodBarra As String = "BC"
        Property ImpCodArt As Boolean = True
        Property ImpCodBarArt As Boolean = True
        Property ImpDescArt As Boolean = True
        Property ImpSerialArt As Boolean = False
        Property ContenidoCodigoBarra As String = "{6}"

        ''' <summary>
        ''' Both loaders call this after their main Try, inside a Try that ignores any exception.
        ''' </summary>
        Sub SetDatosImpresoraFiscal()

        End Sub

    End Class

    ''' <summary>
    ''' CobrarIGTF is a text code starting as "S" and PorcIGTF a decimal rate starting at 0; both
    ''' loaders use those same values for DBNull columns.
    ''' </summary>
    Class IGTF_Settings
        Property CobrarIGTF As String = "S"
        Property PorcIGTF As Decimal = 0
        Property CobrarIGTFEnTransfOM As Boolean = False
        Property DesglosaIGTFPagoNC As Boolean = False
    End Class
    ''' <summary>
    ''' One entry per row of the ConfigCamposAdicionales table; the loaders use the five-argument
    ''' constructor, and the parameterless one leaves CodigoCampo as Nothing with all flags False
    ''' and an empty name.
    ''' </summary>
    Public Class ConfigCamposAdicionales
        Public Property CodigoCampo As String
        Public Property Activo As Boolean = False
        Public Property VisibleFront As Boolean = False
        Public Property NombrePersonalizado As String = ""
        Public Property VinculadoATabla As Boolean = False

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Copies each argument into its property; vinculadoTabla is optional and defaults to False
        ''' when a caller passes only four values.
        ''' </summary>
        Public Sub New(codigo As String, activo As Boolean, visible As Boolean, nombre As String, Optional vinculadoTabla As Boolean = False)
            CodigoCampo = codigo
            Me.Activo = activo
            Me.VisibleFront = visible
            Me.NombrePersonalizado = nombre
            VinculadoATabla = vinculadoTabla
        End Sub
    End Class
    ''' <summary>
    ''' ERP connection settings; TipoConexion "Local" and IntervaloFechaSinc 0 match the loaders'
    ''' DBNull fallbacks, while UrlERP starts empty but falls back to Globales.Ws.Url when loaded.
    ''' </summary>
    Class ERPSettings
        Public Property TipoConexion As String = "Local"
        Public Property UrlERP As String = ""
        Public Property IntervaloFechaSinc As Integer = 0
    End Class
End Class
