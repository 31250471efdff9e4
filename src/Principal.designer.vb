Partial Class Principal
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.BottomPanel = New System.Windows.Forms.ToolStripPanel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Lbl_Fecha = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Lbl_Compañia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Lbl_Usuario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cbo_vista = New Bunifu.Framework.UI.BunifuDropdown()
        Me.BunifuCustomLabel2 = New Bunifu.Framework.UI.BunifuCustomLabel()
        Me.Grd_vista1 = New System.Windows.Forms.DataGridView()
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me.Btn_Cambio_Usuario = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem18 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem68 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_parametrizaciones = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_detalles_empresa = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_tasacambio = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionMerchant = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_CuentaMerchant = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_RespuestasMerchant = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionRetenciones = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroContribuyentes = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroRetenciones = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReintegroRetencionIVA = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoReintegroRetencionesIVA = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionMotivos = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MotivosNotaDebito = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MotivoNc = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MotivosAjusInv = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MotivoDescuentos = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MotivoCambioPrecio = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_LibrosParametrizados = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ParametrizacionLibroVentas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_LibrodeVentasByCalendario = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_LibrodeInventarioByCalendario = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Auditoria = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_AuditoriaSistema = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_AuditoriaDePrecios = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionAlmacenes = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroAlmacen = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroUbicaciones = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_CanalesDeVenta = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MediosDeEnvio = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ConfigSucIntegracion = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_usuarios = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_nivel_usuario = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_user = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_UsuariosAppMovil = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_Maestro_Vendedores = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Maestro_Repartidores = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_cajas = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_Fornasdepago = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_FormasdePago = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_FormasdeReintegro = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_cajas_maestro = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_cajasestatus = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ArquearCaja = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_CerrarCaja = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionArticulos = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroArticulo = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionPrecios = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_ListaPrecios = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_CambioPrecio = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionUndMed = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroUndsMedida = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroGrpUndsMed = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroGrupoArticulo = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroSubGrupoArticulo = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroMarca = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroDepartamento = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCategorias = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroTexturas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroComposicion = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroFormGeometrica = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroColores = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_CamposAdicionales = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCampoAdicional1 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCampoAdicional2 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCampoAdicional3 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCampoAdicional4 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCampoAdicional5 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCampoAdicional6 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCampoAdicional7 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCampoAdicional8 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCampoAdicional9 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroCampoAdicional10 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Ofertas = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Combos = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ExistenciaCombo = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Promociones = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_RifasYSorteos = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_OpcionesGiftCards = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GiftCards = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_RecargaGiftCards = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ActivacionGiftCards = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Fidelizacion = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_OpcionesWallets = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_AsignarGrupoWallets = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MaestroGrupoWallets = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Wallets = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_RecargaWallets = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_DebitoWallets = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ActivacionWallets = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_CampaniaDonaciones = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_GestionSociosdeNegocio = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_Proveedores = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_Clientes = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_EliminaVentaEnEspera = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoClientes = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoAnticiposPorCliente = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_EstadoCuentaCliente = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_CargaMesivaPedidosVenta = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Finalizar = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar()
        Me.Btn_Etiquetas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ImpresionEtiquetas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ImpresionEtiquetasPeso = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ImpresionHabladores = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ImpresionRFID = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionBoveda = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_PasesaBoveda = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem55 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MovimientosBoveda = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_IngresosBoveda = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_TrasladoBoveda = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem60 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem56 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionVales = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_EmisionVales = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ConciliarVales = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionInventario = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_OrdenCompra = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_EntradaMercancia = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_FacturaProveedor = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_NotaCreditoProveedor = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_AjusteInventario = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ImpresionEtiquetasRecepcion = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_TrasladosMercancia = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_RecepcionMercancia = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Solicitudes = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_SolicitudTransladoMercancia = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_SolicTrasladosRecibidas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ConfirmaEntrega = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_GestionFinanzas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_PagosProveedores = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ComprobantesIVA = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ComprobantesISLR = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ComprobantesMunicipales = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar()
        Me.Btn_BajarERP = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ConfirmarCambioPrecioSAPB1 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoDocumentosPorIntegrar = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptInventario = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoDeProductos = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_listadoexistencia = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoExistenciaConsolidado = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadodePrecios = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoSerialesDisponible = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoArticulosSinMovimientos = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoAuditoriadeStock = New DevComponents.DotNetBar.ButtonItem()
        Me.Bnt_AuditoriaPorDocumento = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoAuditoriaSeriales = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadEntradasenTienda = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoMovimientosPorProductoInventario = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoMovimientosPorProductoInventarioResumido = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoInsuficienciaenVentas = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_ListaRecepcion = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoTrasladosRealizados = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoArticulosStockNegativo = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoInventarioFinaciero = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoMotivosMerma = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoArticulosSinExhibir = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoRecuentoDeInventario = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoVentasSustanciasControladas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoMovimientoSustanciasControladas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Listado_ComprasProveedores = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Listado_ComprasporArticulo = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptCajas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoMovimientosCajaxFormaPago = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_MovimientosCajaAgrupado = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_CierresCaja = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoDenominacionesPorCierre = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoDenominacionesPorCierreAgrupado = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListatoIOD = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoCuadreCaja = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptVentas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptFacturacion = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoVentasGeneral = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoVentasDetallado = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoFacturaDescuento = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoTopVentas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoFacturaCliente = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoOperacionesPorHora = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptFactCredito = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoFacturaCredito = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListaCuentasPorCobrar = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoAbonosFactura = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoFacturasConPlazoPagoVencido = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoComisionGrupoArticulo = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoComisionMarcaArticulo = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_ListadoComisionVendedores = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_ListadoComisionRepartidores = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListaMovVendedor = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoCostoGanancia = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_ListadoComisionPorCobro = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoFacturasSinDespachar = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoFacturasDespachadas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoMovimientosPorProducto = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoMovimientosPorProductoResumido = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Listado_VentasporArticulo = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Listado_VentasvsCompras = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptNotaCredito = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoNotaCredito = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptCobro = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoVentasFormaPago = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoCobrosPorDocumento = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptCobroOM = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoVentasOM = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_SerialesOM = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptIGTF = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadodeIGTF = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadodeIGTFagrupado = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptVuelto = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_Vueltos = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoVueltosBs = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoSobrantes = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptCotizacion = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoCotizaciones = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptOrdenEntrega = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoOrdenDeEntrega = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptBoveda = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoEgresos = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadodeIngresos = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptLibroVenta = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_LibrodeVentas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_LibrodeVentasDetallado = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_LibrodeInventario = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ReptOfertas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoPromosActivas = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoPromosActivasPorArticulo = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoGiftCards = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoWallets = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_ListadoTransaccionesWallets = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_Ayuda = New DevComponents.DotNetBar.ButtonItem()
        Me.Btn_AcercaDe = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonTabItem1 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem2 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem3 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.RibbonTabItem4 = New DevComponents.DotNetBar.RibbonTabItem()
        Me.grd_vista2 = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Lbl_MontoFacturaPromedio = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Lbl_IGTF_Usd = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lbl_TotalVentasUsd = New System.Windows.Forms.Label()
        Me.Lbl_CobrosTransf_Usd = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lbl_IGTF = New System.Windows.Forms.Label()
        Me.LblIGTFBS = New System.Windows.Forms.Label()
        Me.Lbl_IGTF_CobrosBs = New System.Windows.Forms.Label()
        Me.LblIGTFUSD = New System.Windows.Forms.Label()
        Me.Lbl_IGTF_CobrosUsd = New System.Windows.Forms.Label()
        Me.Lbl_CobrosCOP = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lbl_MontoFacturaMasAlta = New System.Windows.Forms.Label()
        Me.Lbl_FacturaMasAlta = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Lbl_Operaciones = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Lbl_ArticulosVendidos = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Lbl_CobrosUsd = New System.Windows.Forms.Label()
        Me.Lbl_TotalCobroBs = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Lbl_TotalVentas = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.panel2 = New System.Windows.Forms.Panel()
        Me.Lbl_DescArt_Mas_Vendido = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.Lbl_CantidadOperaciones = New System.Windows.Forms.Label()
        Me.pictureBox5 = New System.Windows.Forms.PictureBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label4 = New System.Windows.Forms.Label()
        Me.Lbl_CodArt_Mas_Vendido = New System.Windows.Forms.Label()
        Me.Lbl_PiezasDevueltas = New System.Windows.Forms.Label()
        Me.pictureBox4 = New System.Windows.Forms.PictureBox()
        Me.pictureBox3 = New System.Windows.Forms.PictureBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.Lbl_PiezasVendidas = New System.Windows.Forms.Label()
        Me.pictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Mensaje = New System.Windows.Forms.StatusStrip()
        Me.Etiqueta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem33 = New DevComponents.DotNetBar.ButtonItem()
        Me.Mnu_consultacierregeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mnu_LV = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonItem44 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem45 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem46 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem47 = New DevComponents.DotNetBar.ButtonItem()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNotificacionCambioPrecios = New System.Windows.Forms.Timer(Me.components)
        Me.TimerParametrizaciones = New System.Windows.Forms.Timer(Me.components)
        Me.BottomPanel.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd_vista1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RibbonControl1.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        Me.RibbonPanel4.SuspendLayout()
        CType(Me.grd_vista2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel2.SuspendLayout()
        CType(Me.pictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Mensaje.SuspendLayout()
        Me.SuspendLayout()
        'BottomPanel
        Me.BottomPanel.BackColor = System.Drawing.Color.White
        Me.BottomPanel.Controls.Add(Me.StatusStrip1)
        Me.BottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomPanel.Location = New System.Drawing.Point(0, 706)
        Me.BottomPanel.Name = "BottomPanel"
        Me.BottomPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomPanel.Size = New System.Drawing.Size(1298, 23)
        'StatusStrip1
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Lbl_Fecha, Me.ToolStripSeparator5, Me.Lbl_Compañia, Me.ToolStripSeparator1, Me.Lbl_Usuario, Me.ToolStripSeparator2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1298, 23)
        Me.StatusStrip1.TabIndex = 1
        'Lbl_Fecha
        Me.Lbl_Fecha.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Lbl_Fecha.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Fecha.ForeColor = System.Drawing.Color.White
        Me.Lbl_Fecha.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Lbl_Fecha.Name = "Lbl_Fecha"
        Me.Lbl_Fecha.Size = New System.Drawing.Size(65, 18)
        Me.Lbl_Fecha.Text = "12/04/2017"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 23)
        'Lbl_Compañia
        Me.Lbl_Compañia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Lbl_Compañia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Compañia.ForeColor = System.Drawing.Color.White
        Me.Lbl_Compañia.Name = "Lbl_Compañia"
        Me.Lbl_Compañia.Size = New System.Drawing.Size(34, 18)
        Me.Lbl_Compañia.Text = "Empresa"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 23)
        'Lbl_Usuario
        Me.Lbl_Usuario.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Lbl_Usuario.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Usuario.ForeColor = System.Drawing.Color.White
        Me.Lbl_Usuario.Name = "Lbl_Usuario"
        Me.Lbl_Usuario.Size = New System.Drawing.Size(18, 18)
        Me.Lbl_Usuario.Text = "sa"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.cbo_vista)
        Me.Panel1.Controls.Add(Me.BunifuCustomLabel2)
        Me.Panel1.Controls.Add(Me.Grd_vista1)
        Me.Panel1.Controls.Add(Me.RibbonControl1)
        Me.Panel1.Controls.Add(Me.grd_vista2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.panel2)
        Me.Panel1.Controls.Add(Me.Mensaje)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1298, 706)
        Me.Panel1.TabIndex = 30
        'PictureBox1
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.LOGO
        Me.PictureBox1.Location = New System.Drawing.Point(1146, 576)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 127)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 40
        Me.PictureBox1.TabStop = False
        'cbo_vista
        Me.cbo_vista.AllowDrop = True
        Me.cbo_vista.BackColor = System.Drawing.Color.Transparent
        Me.cbo_vista.BorderRadius = 3
        Me.cbo_vista.ForeColor = System.Drawing.Color.White
        Me.cbo_vista.Items = New String() {"SELECCIONE", "VENTAS", "INVENTARIO"}
        Me.cbo_vista.Location = New System.Drawing.Point(94, 115)
        Me.cbo_vista.Margin = New System.Windows.Forms.Padding(4)
        Me.cbo_vista.Name = "cbo_vista"
        Me.cbo_vista.NomalColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cbo_vista.onHoverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.cbo_vista.selectedIndex = 0
        Me.cbo_vista.Size = New System.Drawing.Size(164, 35)
        Me.cbo_vista.TabIndex = 39
        'BunifuCustomLabel2
        Me.BunifuCustomLabel2.AutoSize = True
        Me.BunifuCustomLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BunifuCustomLabel2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BunifuCustomLabel2.Location = New System.Drawing.Point(38, 130)
        Me.BunifuCustomLabel2.Name = "BunifuCustomLabel2"
        Me.BunifuCustomLabel2.Size = New System.Drawing.Size(52, 20)
        Me.BunifuCustomLabel2.TabIndex = 38
        Me.BunifuCustomLabel2.Text = "Vista"
        'Grd_vista1
        Me.Grd_vista1.AllowUserToAddRows = False
        Me.Grd_vista1.AllowUserToDeleteRows = False
        Me.Grd_vista1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.Grd_vista1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Grd_vista1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.GradientActiveCaption
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grd_vista1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grd_vista1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grd_vista1.Location = New System.Drawing.Point(219, 329)
        Me.Grd_vista1.MultiSelect = False
        Me.Grd_vista1.Name = "Grd_vista1"
        Me.Grd_vista1.ReadOnly = True
        Me.Grd_vista1.RowHeadersWidth = 51
        Me.Grd_vista1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grd_vista1.Size = New System.Drawing.Size(369, 330)
        Me.Grd_vista1.TabIndex = 36
        'RibbonControl1
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.ForeColor = System.Drawing.Color.Black
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.RibbonTabItem1, Me.RibbonTabItem2, Me.RibbonTabItem3, Me.RibbonTabItem4})
        Me.RibbonControl1.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.RibbonControl1.Size = New System.Drawing.Size(1298, 111)
        Me.RibbonControl1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonControl1.TabGroupHeight = 14
        Me.RibbonControl1.TabIndex = 33
        Me.RibbonControl1.Text = "RibbonControl1"
        'RibbonPanel1
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 32)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel1.Size = New System.Drawing.Size(1298, 77)
        Me.RibbonPanel1.TabIndex = 1
        'RibbonBar1
        Me.RibbonBar1.AutoOverflowEnabled = True
        Me.RibbonBar1.ContainerControlProcessDialogKey = True
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_Cambio_Usuario, Me.ButtonItem18, Me.Btn_Finalizar})
        Me.RibbonBar1.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(286, 74)
        Me.RibbonBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar1.TabIndex = 0
        'Btn_Cambio_Usuario
        Me.Btn_Cambio_Usuario.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_Cambio_Usuario.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Cambio_Usuario.Image = My.Resources.Resources.Usuario
        Me.Btn_Cambio_Usuario.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_Cambio_Usuario.Name = "Btn_Cambio_Usuario"
        Me.Btn_Cambio_Usuario.SubItemsExpandWidth = 14
        Me.Btn_Cambio_Usuario.Text = "&Cambiar usuario"
        'ButtonItem18
        Me.ButtonItem18.AutoExpandOnClick = True
        Me.ButtonItem18.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem18.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem18.Image = My.Resources.Resources.Archivos
        Me.ButtonItem18.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.ButtonItem18.Name = "ButtonItem18"
        Me.ButtonItem18.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem68, Me.btn_usuarios, Me.btn_cajas, Me.Btn_GestionArticulos, Me.Btn_Ofertas, Me.btn_GestionSociosdeNegocio})
        Me.ButtonItem18.SubItemsExpandWidth = 14
        Me.ButtonItem18.Text = "&Gestión"
        'ButtonItem68
        Me.ButtonItem68.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem68.Image = My.Resources.Resources.Gestion
        Me.ButtonItem68.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.ButtonItem68.Name = "ButtonItem68"
        Me.ButtonItem68.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_parametrizaciones, Me.btn_detalles_empresa, Me.Btn_tasacambio, Me.Btn_GestionMerchant, Me.Btn_GestionRetenciones, Me.Btn_GestionMotivos, Me.Btn_LibrosParametrizados, Me.Btn_Auditoria, Me.Btn_GestionAlmacenes, Me.Btn_CanalesDeVenta, Me.Btn_MediosDeEnvio, Me.Btn_ConfigSucIntegracion})
        Me.ButtonItem68.Text = "&General"
        'btn_parametrizaciones
        Me.btn_parametrizaciones.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_parametrizaciones.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_parametrizaciones.Image = My.Resources.Resources.Monitor2
        Me.btn_parametrizaciones.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_parametrizaciones.Name = "btn_parametrizaciones"
        Me.btn_parametrizaciones.Text = "Parametrizaciones"
        'btn_detalles_empresa
        Me.btn_detalles_empresa.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_detalles_empresa.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_detalles_empresa.Image = My.Resources.Resources.Autorizacion
        Me.btn_detalles_empresa.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_detalles_empresa.Name = "btn_detalles_empresa"
        Me.btn_detalles_empresa.Text = "Datos de la empresa"
        'Btn_tasacambio
        Me.Btn_tasacambio.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_tasacambio.Image = My.Resources.Resources.Divisas
        Me.Btn_tasacambio.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_tasacambio.Name = "Btn_tasacambio"
        Me.Btn_tasacambio.Text = "Tasa de cambio"
        'Btn_GestionMerchant
        Me.Btn_GestionMerchant.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_GestionMerchant.Image = My.Resources.Resources.Gestion
        Me.Btn_GestionMerchant.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_GestionMerchant.Name = "Btn_GestionMerchant"
        Me.Btn_GestionMerchant.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_CuentaMerchant, Me.Btn_RespuestasMerchant})
        Me.Btn_GestionMerchant.Text = "Gestion Merchant"
        'Btn_CuentaMerchant
        Me.Btn_CuentaMerchant.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_CuentaMerchant.Image = My.Resources.Resources.Billetera
        Me.Btn_CuentaMerchant.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_CuentaMerchant.Name = "Btn_CuentaMerchant"
        Me.Btn_CuentaMerchant.Text = "Cuenta merchant"
        'Btn_RespuestasMerchant
        Me.Btn_RespuestasMerchant.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_RespuestasMerchant.Image = My.Resources.Resources.Listado4
        Me.Btn_RespuestasMerchant.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_RespuestasMerchant.Name = "Btn_RespuestasMerchant"
        Me.Btn_RespuestasMerchant.Text = "Listado de Respuestas de merchant"
        'Btn_GestionRetenciones
        Me.Btn_GestionRetenciones.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_GestionRetenciones.Image = My.Resources.Resources.Cheque2
        Me.Btn_GestionRetenciones.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_GestionRetenciones.Name = "Btn_GestionRetenciones"
        Me.Btn_GestionRetenciones.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_MaestroContribuyentes, Me.Btn_MaestroRetenciones, Me.Btn_ReintegroRetencionIVA, Me.Btn_ListadoReintegroRetencionesIVA})
        Me.Btn_GestionRetenciones.Text = "Gestion de Retenciones"
        'Btn_MaestroContribuyentes
        Me.Btn_MaestroContribuyentes.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_MaestroContribuyentes.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_MaestroContribuyentes.Image = My.Resources.Resources.FacturaContingencia
        Me.Btn_MaestroContribuyentes.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroContribuyentes.Name = "Btn_MaestroContribuyentes"
        Me.Btn_MaestroContribuyentes.Text = "Maestro de Contribuyentes"
        'Btn_MaestroRetenciones
        Me.Btn_MaestroRetenciones.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_MaestroRetenciones.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_MaestroRetenciones.Image = My.Resources.Resources.FacturaContingencia
        Me.Btn_MaestroRetenciones.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroRetenciones.Name = "Btn_MaestroRetenciones"
        Me.Btn_MaestroRetenciones.Text = "Maestra de Retenciones"
        'Btn_ReintegroRetencionIVA
        Me.Btn_ReintegroRetencionIVA.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReintegroRetencionIVA.Image = My.Resources.Resources.FacturaContingencia
        Me.Btn_ReintegroRetencionIVA.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReintegroRetencionIVA.Name = "Btn_ReintegroRetencionIVA"
        Me.Btn_ReintegroRetencionIVA.Text = "Reintegro de Retenciones (IVA)"
        'Btn_ListadoReintegroRetencionesIVA
        Me.Btn_ListadoReintegroRetencionesIVA.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoReintegroRetencionesIVA.Image = My.Resources.Resources.Listado4
        Me.Btn_ListadoReintegroRetencionesIVA.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoReintegroRetencionesIVA.Name = "Btn_ListadoReintegroRetencionesIVA"
        Me.Btn_ListadoReintegroRetencionesIVA.Text = "Listado de Reintegro Retenciones(IVA)"
        'Btn_GestionMotivos
        Me.Btn_GestionMotivos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_GestionMotivos.Image = My.Resources.Resources.Gestion
        Me.Btn_GestionMotivos.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_GestionMotivos.Name = "Btn_GestionMotivos"
        Me.Btn_GestionMotivos.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_MotivosNotaDebito, Me.Btn_MotivoNc, Me.Btn_MotivosAjusInv, Me.Btn_MotivoDescuentos, Me.Btn_MotivoCambioPrecio})
        Me.Btn_GestionMotivos.Text = "Gestion de Motivos"
        'Btn_MotivosNotaDebito
        Me.Btn_MotivosNotaDebito.Image = My.Resources.Resources.FacturaContingencia
        Me.Btn_MotivosNotaDebito.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MotivosNotaDebito.Name = "Btn_MotivosNotaDebito"
        Me.Btn_MotivosNotaDebito.Text = "Motivos Nota de Debito"
        'Btn_MotivoNc
        Me.Btn_MotivoNc.Image = My.Resources.Resources.FacturaContingencia
        Me.Btn_MotivoNc.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MotivoNc.Name = "Btn_MotivoNc"
        Me.Btn_MotivoNc.Text = "Motivos Nota de Credito"
        'Btn_MotivosAjusInv
        Me.Btn_MotivosAjusInv.Image = My.Resources.Resources.FacturaContingencia
        Me.Btn_MotivosAjusInv.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MotivosAjusInv.Name = "Btn_MotivosAjusInv"
        Me.Btn_MotivosAjusInv.Text = "Motivos Ajuste de Inventario"
        'Btn_MotivoDescuentos
        Me.Btn_MotivoDescuentos.Image = My.Resources.Resources.FacturaContingencia
        Me.Btn_MotivoDescuentos.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MotivoDescuentos.Name = "Btn_MotivoDescuentos"
        Me.Btn_MotivoDescuentos.Text = "Motivos Descuentos"
        'Btn_MotivoCambioPrecio
        Me.Btn_MotivoCambioPrecio.Image = My.Resources.Resources.FacturaContingencia
        Me.Btn_MotivoCambioPrecio.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MotivoCambioPrecio.Name = "Btn_MotivoCambioPrecio"
        Me.Btn_MotivoCambioPrecio.Text = "Motivos Cambios de Precios"
        'Btn_LibrosParametrizados
        Me.Btn_LibrosParametrizados.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_LibrosParametrizados.Image = My.Resources.Resources.Listado4
        Me.Btn_LibrosParametrizados.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_LibrosParametrizados.Name = "Btn_LibrosParametrizados"
        Me.Btn_LibrosParametrizados.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ParametrizacionLibroVentas, Me.Btn_LibrodeVentasByCalendario, Me.Btn_LibrodeInventarioByCalendario})
        Me.Btn_LibrosParametrizados.Text = "Libros Parametrizados"
        Me.Btn_LibrosParametrizados.Visible = False
        'Btn_ParametrizacionLibroVentas
        Me.Btn_ParametrizacionLibroVentas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ParametrizacionLibroVentas.Image = My.Resources.Resources.Monitor2
        Me.Btn_ParametrizacionLibroVentas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ParametrizacionLibroVentas.Name = "Btn_ParametrizacionLibroVentas"
        Me.Btn_ParametrizacionLibroVentas.Text = "Parametrizacion Libro Ventas"
        'Btn_LibrodeVentasByCalendario
        Me.Btn_LibrodeVentasByCalendario.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_LibrodeVentasByCalendario.Image = My.Resources.Resources.Listado4
        Me.Btn_LibrodeVentasByCalendario.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_LibrodeVentasByCalendario.Name = "Btn_LibrodeVentasByCalendario"
        Me.Btn_LibrodeVentasByCalendario.Text = "Libro de ventas por calendario"
        'Btn_LibrodeInventarioByCalendario
        Me.Btn_LibrodeInventarioByCalendario.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_LibrodeInventarioByCalendario.Image = My.Resources.Resources.Listado4
        Me.Btn_LibrodeInventarioByCalendario.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_LibrodeInventarioByCalendario.Name = "Btn_LibrodeInventarioByCalendario"
        Me.Btn_LibrodeInventarioByCalendario.Text = "Libro de inventario por calendario"
        'Btn_Auditoria
        Me.Btn_Auditoria.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Auditoria.Image = My.Resources.Resources.FacturaContingencia
        Me.Btn_Auditoria.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Auditoria.Name = "Btn_Auditoria"
        Me.Btn_Auditoria.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_AuditoriaSistema, Me.Btn_AuditoriaDePrecios})
        Me.Btn_Auditoria.Text = "&Auditoria"
        'Btn_AuditoriaSistema
        Me.Btn_AuditoriaSistema.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_AuditoriaSistema.Image = My.Resources.Resources.Listado4
        Me.Btn_AuditoriaSistema.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_AuditoriaSistema.Name = "Btn_AuditoriaSistema"
        Me.Btn_AuditoriaSistema.Text = "Listado de Auditoria del sistema"
        'Btn_AuditoriaDePrecios
        Me.Btn_AuditoriaDePrecios.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_AuditoriaDePrecios.Image = My.Resources.Resources.Listado4
        Me.Btn_AuditoriaDePrecios.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_AuditoriaDePrecios.Name = "Btn_AuditoriaDePrecios"
        Me.Btn_AuditoriaDePrecios.Text = "Listado de Auditoria de Precios"
        'Btn_GestionAlmacenes
        Me.Btn_GestionAlmacenes.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_GestionAlmacenes.Image = My.Resources.Resources.Inventario
        Me.Btn_GestionAlmacenes.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_GestionAlmacenes.Name = "Btn_GestionAlmacenes"
        Me.Btn_GestionAlmacenes.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_MaestroAlmacen, Me.Btn_MaestroUbicaciones})
        Me.Btn_GestionAlmacenes.Text = "&Gestion de Almacenes"
        'Btn_MaestroAlmacen
        Me.Btn_MaestroAlmacen.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_MaestroAlmacen.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_MaestroAlmacen.Image = My.Resources.Resources.Paquetes2
        Me.Btn_MaestroAlmacen.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroAlmacen.Name = "Btn_MaestroAlmacen"
        Me.Btn_MaestroAlmacen.Text = "Maestra de Almacenes"
        'Btn_MaestroUbicaciones
        Me.Btn_MaestroUbicaciones.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_MaestroUbicaciones.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_MaestroUbicaciones.Image = My.Resources.Resources.Inventario
        Me.Btn_MaestroUbicaciones.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MaestroUbicaciones.Name = "Btn_MaestroUbicaciones"
        Me.Btn_MaestroUbicaciones.Text = "Maestra de Ubicaciones"
        'Btn_CanalesDeVenta
        Me.Btn_CanalesDeVenta.Image = My.Resources.Resources.FacturaContingencia
        Me.Btn_CanalesDeVenta.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_CanalesDeVenta.Name = "Btn_CanalesDeVenta"
        Me.Btn_CanalesDeVenta.Text = "Canales de Venta"
        'Btn_MediosDeEnvio
        Me.Btn_MediosDeEnvio.Image = My.Resources.Resources.Delivery
        Me.Btn_MediosDeEnvio.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MediosDeEnvio.Name = "Btn_MediosDeEnvio"
        Me.Btn_MediosDeEnvio.Text = "Medios de Envio"
        'Btn_ConfigSucIntegracion
        Me.Btn_ConfigSucIntegracion.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_ConfigSucIntegracion.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ConfigSucIntegracion.Image = My.Resources.Resources.IconoConfiguracion
        Me.Btn_ConfigSucIntegracion.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ConfigSucIntegracion.Name = "Btn_ConfigSucIntegracion"
        Me.Btn_ConfigSucIntegracion.Text = "Config. Sucursales Integrador"
        'btn_usuarios
        Me.btn_usuarios.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_usuarios.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_usuarios.Image = My.Resources.Resources.Usuarios
        Me.btn_usuarios.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_usuarios.Name = "btn_usuarios"
        Me.btn_usuarios.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_nivel_usuario, Me.btn_user, Me.Btn_UsuariosAppMovil, Me.btn_Maestro_Vendedores, Me.Btn_Maestro_Repartidores})
        Me.btn_usuarios.Text = "&Usuarios"
        'Btn_nivel_usuario
        Me.Btn_nivel_usuario.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_nivel_usuario.Image = My.Resources.Resources.Niveles
        Me.Btn_nivel_usuario.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_nivel_usuario.Name = "Btn_nivel_usuario"
        Me.Btn_nivel_usuario.Text = "Niveles"
        'btn_user
        Me.btn_user.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_user.Image = My.Resources.Resources.Usuario
        Me.btn_user.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_user.Name = "btn_user"
        Me.btn_user.Text = "Usuarios"
        'Btn_UsuariosAppMovil
        Me.Btn_UsuariosAppMovil.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_UsuariosAppMovil.Image = My.Resources.Resources.PagoMovil
        Me.Btn_UsuariosAppMovil.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_UsuariosAppMovil.Name = "Btn_UsuariosAppMovil"
        InitializeComponentMenuGestion()
        InitializeComponentMenuConsultas()
        InitializeComponentPanelesResumen()
    End Sub

End Class
