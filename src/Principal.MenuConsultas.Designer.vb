Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports System.Collections.Generic
Imports BELRINIA.ManejoAlmacen

Partial Public Class Principal
    Inherits Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentMenuConsultas()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Btn_ListadoDocumentosPorIntegrar.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_ListadoDocumentosPorIntegrar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoDocumentosPorIntegrar.Image = My.Resources.Listado5
        Me.Btn_ListadoDocumentosPorIntegrar.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_ListadoDocumentosPorIntegrar.Name = "Btn_ListadoDocumentosPorIntegrar"
        Me.Btn_ListadoDocumentosPorIntegrar.SubItemsExpandWidth = 14
        Me.Btn_ListadoDocumentosPorIntegrar.Text = "&Documentos por integrar al ERP"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Location = New System.Drawing.Point(0, 32)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel4.Size = New System.Drawing.Size(1298, 77)
        Me.RibbonPanel4.TabIndex = 4
        Me.RibbonPanel4.Visible = False
        '
        'RibbonBar4
        '
        Me.RibbonBar4.AutoOverflowEnabled = True
        Me.RibbonBar4.ContainerControlProcessDialogKey = True
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem11, Me.Btn_Ayuda, Me.Btn_AcercaDe})
        Me.RibbonBar4.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Size = New System.Drawing.Size(367, 74)
        Me.RibbonBar4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonBar4.TabIndex = 1
        '
        'ButtonItem11
        '
        Me.ButtonItem11.AutoExpandOnClick = True
        Me.ButtonItem11.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem11.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonItem11.Image = My.Resources.Archivos
        Me.ButtonItem11.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ReptInventario, Me.Btn_ReptCajas, Me.Btn_ReptVentas, Me.Btn_ReptBoveda, Me.Btn_ReptLibroVenta, Me.Btn_ReptOfertas})
        Me.ButtonItem11.SubItemsExpandWidth = 14
        Me.ButtonItem11.Text = "&Consultas"
        '
        'Btn_ReptInventario
        '
        Me.Btn_ReptInventario.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptInventario.Image = My.Resources.Listado2
        Me.Btn_ReptInventario.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptInventario.Name = "Btn_ReptInventario"
        Me.Btn_ReptInventario.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoDeProductos, Me.Btn_listadoexistencia, Me.Btn_ListadoExistenciaConsolidado, Me.Btn_ListadodePrecios, Me.Btn_ListadoSerialesDisponible, Me.Btn_ListadoArticulosSinMovimientos, Me.Btn_ListadoAuditoriadeStock, Me.Bnt_AuditoriaPorDocumento, Me.Btn_ListadoAuditoriaSeriales, Me.Btn_ListadEntradasenTienda, Me.Btn_ListadoMovimientosPorProductoInventario, Me.Btn_ListadoMovimientosPorProductoInventarioResumido, Me.Btn_ListadoInsuficienciaenVentas, Me.btn_ListaRecepcion, Me.Btn_ListadoTrasladosRealizados, Me.Btn_ListadoArticulosStockNegativo, Me.Btn_ListadoInventarioFinaciero, Me.Btn_ListadoMotivosMerma, Me.Btn_ListadoArticulosSinExhibir, Me.Btn_ListadoRecuentoDeInventario, Me.Btn_ListadoVentasSustanciasControladas, Me.Btn_Listado_ComprasProveedores, Me.Btn_Listado_ComprasporArticulo})
        Me.Btn_ReptInventario.Text = "&Gestión de inventario"
        '
        'Btn_ListadoDeProductos
        '
        Me.Btn_ListadoDeProductos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoDeProductos.Image = My.Resources.Listado3
        Me.Btn_ListadoDeProductos.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoDeProductos.Name = "Btn_ListadoDeProductos"
        Me.Btn_ListadoDeProductos.Text = "Listado Maestra de Articulos"
        '
        'Btn_listadoexistencia
        '
        Me.Btn_listadoexistencia.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_listadoexistencia.Image = My.Resources.Listado3
        Me.Btn_listadoexistencia.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_listadoexistencia.Name = "Btn_listadoexistencia"
        Me.Btn_listadoexistencia.Text = "Listado de existencias"
        '
        'Btn_ListadoExistenciaConsolidado
        '
        Me.Btn_ListadoExistenciaConsolidado.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoExistenciaConsolidado.Image = My.Resources.Listado3
        Me.Btn_ListadoExistenciaConsolidado.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoExistenciaConsolidado.Name = "Btn_ListadoExistenciaConsolidado"
        Me.Btn_ListadoExistenciaConsolidado.Text = "Listado de existencias consolidado"
        '
        'Btn_ListadodePrecios
        '
        Me.Btn_ListadodePrecios.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadodePrecios.Image = My.Resources.Listado3
        Me.Btn_ListadodePrecios.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadodePrecios.Name = "Btn_ListadodePrecios"
        Me.Btn_ListadodePrecios.Text = "Listado de precios"
        '
        'Btn_ListadoSerialesDisponible
        '
        Me.Btn_ListadoSerialesDisponible.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoSerialesDisponible.Image = My.Resources.Listado3
        Me.Btn_ListadoSerialesDisponible.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoSerialesDisponible.Name = "Btn_ListadoSerialesDisponible"
        Me.Btn_ListadoSerialesDisponible.Text = "Listado de disponibilidad de seriales"
        '
        'Btn_ListadoArticulosSinMovimientos
        '
        Me.Btn_ListadoArticulosSinMovimientos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoArticulosSinMovimientos.Image = My.Resources.Listado3
        Me.Btn_ListadoArticulosSinMovimientos.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoArticulosSinMovimientos.Name = "Btn_ListadoArticulosSinMovimientos"
        Me.Btn_ListadoArticulosSinMovimientos.Text = "Listado de artículos sin movimientos"
        '
        'Btn_ListadoAuditoriadeStock
        '
        Me.Btn_ListadoAuditoriadeStock.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoAuditoriadeStock.Image = My.Resources.Listado3
        Me.Btn_ListadoAuditoriadeStock.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoAuditoriadeStock.Name = "Btn_ListadoAuditoriadeStock"
        Me.Btn_ListadoAuditoriadeStock.Text = "Listado de auditoria de stock"
        '
        'Bnt_AuditoriaPorDocumento
        '
        Me.Bnt_AuditoriaPorDocumento.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Bnt_AuditoriaPorDocumento.Image = My.Resources.Listado3
        Me.Bnt_AuditoriaPorDocumento.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Bnt_AuditoriaPorDocumento.Name = "Bnt_AuditoriaPorDocumento"
        Me.Bnt_AuditoriaPorDocumento.Text = "Listado de documentos de stock"
        '
        'Btn_ListadoAuditoriaSeriales
        '
        Me.Btn_ListadoAuditoriaSeriales.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoAuditoriaSeriales.Image = My.Resources.Listado3
        Me.Btn_ListadoAuditoriaSeriales.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoAuditoriaSeriales.Name = "Btn_ListadoAuditoriaSeriales"
        Me.Btn_ListadoAuditoriaSeriales.Text = "Listado de Auditoria de Seriales"
        '
        'Btn_ListadEntradasenTienda
        '
        Me.Btn_ListadEntradasenTienda.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadEntradasenTienda.Image = My.Resources.Listado3
        Me.Btn_ListadEntradasenTienda.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadEntradasenTienda.Name = "Btn_ListadEntradasenTienda"
        Me.Btn_ListadEntradasenTienda.Text = "Listado de entradas en tienda"
        Me.Btn_ListadEntradasenTienda.Visible = False
        '
        'Btn_ListadoMovimientosPorProductoInventario
        '
        Me.Btn_ListadoMovimientosPorProductoInventario.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoMovimientosPorProductoInventario.Image = My.Resources.Listado3
        Me.Btn_ListadoMovimientosPorProductoInventario.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoMovimientosPorProductoInventario.Name = "Btn_ListadoMovimientosPorProductoInventario"
        Me.Btn_ListadoMovimientosPorProductoInventario.Text = "Listado de movimientos por productos(Ventas)"
        '
        'Btn_ListadoMovimientosPorProductoInventarioResumido
        '
        Me.Btn_ListadoMovimientosPorProductoInventarioResumido.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoMovimientosPorProductoInventarioResumido.Image = My.Resources.Listado3
        Me.Btn_ListadoMovimientosPorProductoInventarioResumido.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoMovimientosPorProductoInventarioResumido.Name = "Btn_ListadoMovimientosPorProductoInventarioResumido"
        Me.Btn_ListadoMovimientosPorProductoInventarioResumido.Text = "Listado de movimientos por productos(Resumindo)"
        '
        'Btn_ListadoInsuficienciaenVentas
        '
        Me.Btn_ListadoInsuficienciaenVentas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoInsuficienciaenVentas.Image = My.Resources.Listado3
        Me.Btn_ListadoInsuficienciaenVentas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoInsuficienciaenVentas.Name = "Btn_ListadoInsuficienciaenVentas"
        Me.Btn_ListadoInsuficienciaenVentas.Text = "Listado Insuficiencias en ventas"
        Me.Btn_ListadoInsuficienciaenVentas.Visible = False
        '
        'btn_ListaRecepcion
        '
        Me.btn_ListaRecepcion.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ListaRecepcion.Image = My.Resources.Listado3
        Me.btn_ListaRecepcion.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_ListaRecepcion.Name = "btn_ListaRecepcion"
        Me.btn_ListaRecepcion.Text = "Listado Recepción de Mercancia"
        '
        'Btn_ListadoTrasladosRealizados
        '
        Me.Btn_ListadoTrasladosRealizados.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoTrasladosRealizados.Image = My.Resources.Listado3
        Me.Btn_ListadoTrasladosRealizados.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoTrasladosRealizados.Name = "Btn_ListadoTrasladosRealizados"
        Me.Btn_ListadoTrasladosRealizados.Text = "Listado de Traslados Realizados"
        '
        'Btn_ListadoArticulosStockNegativo
        '
        Me.Btn_ListadoArticulosStockNegativo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoArticulosStockNegativo.Image = My.Resources.Listado3
        Me.Btn_ListadoArticulosStockNegativo.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoArticulosStockNegativo.Name = "Btn_ListadoArticulosStockNegativo"
        Me.Btn_ListadoArticulosStockNegativo.Text = "Listado de Articulos con Stock Negativo"
        '
        'Btn_ListadoInventarioFinaciero
        '
        Me.Btn_ListadoInventarioFinaciero.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoInventarioFinaciero.Image = My.Resources.Listado3
        Me.Btn_ListadoInventarioFinaciero.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoInventarioFinaciero.Name = "Btn_ListadoInventarioFinaciero"
        Me.Btn_ListadoInventarioFinaciero.Text = "Listado Inventario Financiero"
        '
        'Btn_ListadoMotivosMerma
        '
        Me.Btn_ListadoMotivosMerma.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoMotivosMerma.Image = My.Resources.Listado3
        Me.Btn_ListadoMotivosMerma.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoMotivosMerma.Name = "Btn_ListadoMotivosMerma"
        Me.Btn_ListadoMotivosMerma.Text = "Listado Motivos de Merma"
        Me.Btn_ListadoMotivosMerma.Visible = False
        '
        'Btn_ListadoArticulosSinExhibir
        '
        Me.Btn_ListadoArticulosSinExhibir.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoArticulosSinExhibir.Image = My.Resources.Listado3
        Me.Btn_ListadoArticulosSinExhibir.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoArticulosSinExhibir.Name = "Btn_ListadoArticulosSinExhibir"
        Me.Btn_ListadoArticulosSinExhibir.Text = "Listado de Articulos sin Exhibir"
        '
        'Btn_ListadoRecuentoDeInventario
        '
        Me.Btn_ListadoRecuentoDeInventario.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoRecuentoDeInventario.Image = My.Resources.Listado3
        Me.Btn_ListadoRecuentoDeInventario.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoRecuentoDeInventario.Name = "Btn_ListadoRecuentoDeInventario"
        Me.Btn_ListadoRecuentoDeInventario.Text = "Listado Recuento de Inventario"
        '
        'Btn_ListadoVentasSustanciasControladas
        '
        Me.Btn_ListadoVentasSustanciasControladas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoVentasSustanciasControladas.Image = My.Resources.Listado3
        Me.Btn_ListadoVentasSustanciasControladas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoVentasSustanciasControladas.Name = "Btn_ListadoVentasSustanciasControladas"
        Me.Btn_ListadoVentasSustanciasControladas.Text = "Listado Movimiento de Sustancias Controladas"
        '
        'Btn_Listado_ComprasProveedores
        '
        Me.Btn_Listado_ComprasProveedores.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Listado_ComprasProveedores.Image = My.Resources.Listado3
        Me.Btn_Listado_ComprasProveedores.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Listado_ComprasProveedores.Name = "Btn_Listado_ComprasProveedores"
        Me.Btn_Listado_ComprasProveedores.Text = "Listado Compras por Proveedor"
        '
        'Btn_Listado_ComprasporArticulo
        '
        Me.Btn_Listado_ComprasporArticulo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Listado_ComprasporArticulo.Image = My.Resources.Listado3
        Me.Btn_Listado_ComprasporArticulo.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Listado_ComprasporArticulo.Name = "Btn_Listado_ComprasporArticulo"
        Me.Btn_Listado_ComprasporArticulo.Text = "Listado Compras por Articulo"
        '
        'Btn_ReptCajas
        '
        Me.Btn_ReptCajas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptCajas.Image = My.Resources.Registradora2
        Me.Btn_ReptCajas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptCajas.Name = "Btn_ReptCajas"
        Me.Btn_ReptCajas.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoMovimientosCajaxFormaPago, Me.Btn_MovimientosCajaAgrupado, Me.Btn_CierresCaja, Me.Btn_ListadoDenominacionesPorCierre, Me.Btn_ListadoDenominacionesPorCierreAgrupado, Me.Btn_ListatoIOD, Me.Btn_ListadoCuadreCaja})
        Me.Btn_ReptCajas.Text = "&Gestión de cajas"
        '
        'Btn_ListadoMovimientosCajaxFormaPago
        '
        Me.Btn_ListadoMovimientosCajaxFormaPago.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoMovimientosCajaxFormaPago.Image = My.Resources.Listado3
        Me.Btn_ListadoMovimientosCajaxFormaPago.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoMovimientosCajaxFormaPago.Name = "Btn_ListadoMovimientosCajaxFormaPago"
        Me.Btn_ListadoMovimientosCajaxFormaPago.Text = "Listado de movimientos de caja (formas de pago)"
        '
        'Btn_MovimientosCajaAgrupado
        '
        Me.Btn_MovimientosCajaAgrupado.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_MovimientosCajaAgrupado.Image = My.Resources.Listado3
        Me.Btn_MovimientosCajaAgrupado.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_MovimientosCajaAgrupado.Name = "Btn_MovimientosCajaAgrupado"
        Me.Btn_MovimientosCajaAgrupado.Text = "Listado de movimiento de caja agrupados"
        '
        'Btn_CierresCaja
        '
        Me.Btn_CierresCaja.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_CierresCaja.Image = My.Resources.Listado3
        Me.Btn_CierresCaja.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_CierresCaja.Name = "Btn_CierresCaja"
        Me.Btn_CierresCaja.Text = "Listado de cierres de caja diarios (Arqueos)"
        '
        'Btn_ListadoDenominacionesPorCierre
        '
        Me.Btn_ListadoDenominacionesPorCierre.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoDenominacionesPorCierre.Image = My.Resources.Listado3
        Me.Btn_ListadoDenominacionesPorCierre.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoDenominacionesPorCierre.Name = "Btn_ListadoDenominacionesPorCierre"
        Me.Btn_ListadoDenominacionesPorCierre.Text = "Listado de Denominaciones Por Cierre de Turno"
        '
        'Btn_ListadoDenominacionesPorCierreAgrupado
        '
        Me.Btn_ListadoDenominacionesPorCierreAgrupado.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoDenominacionesPorCierreAgrupado.Image = My.Resources.Listado3
        Me.Btn_ListadoDenominacionesPorCierreAgrupado.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoDenominacionesPorCierreAgrupado.Name = "Btn_ListadoDenominacionesPorCierreAgrupado"
        Me.Btn_ListadoDenominacionesPorCierreAgrupado.Text = "Listado de Denominaciones Por Cierre de Turno Agrupado"
        '
        'Btn_ListatoIOD
        '
        Me.Btn_ListatoIOD.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListatoIOD.Image = My.Resources.Listado3
        Me.Btn_ListatoIOD.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListatoIOD.Name = "Btn_ListatoIOD"
        Me.Btn_ListatoIOD.Text = "Listado IOD"
        '
        'Btn_ListadoCuadreCaja
        '
        Me.Btn_ListadoCuadreCaja.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoCuadreCaja.Enabled = False
        Me.Btn_ListadoCuadreCaja.Image = My.Resources.Listado3
        Me.Btn_ListadoCuadreCaja.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoCuadreCaja.Name = "Btn_ListadoCuadreCaja"
        Me.Btn_ListadoCuadreCaja.Text = "Listado Cuadre de Caja"
        Me.Btn_ListadoCuadreCaja.Visible = False
        '
        'Btn_ReptVentas
        '
        Me.Btn_ReptVentas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptVentas.Image = My.Resources.Listado5
        Me.Btn_ReptVentas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptVentas.Name = "Btn_ReptVentas"
        Me.Btn_ReptVentas.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ReptFacturacion, Me.Btn_ReptNotaCredito, Me.Btn_ReptCobro, Me.Btn_ReptCotizacion, Me.Btn_ReptOrdenEntrega})
        Me.Btn_ReptVentas.Text = "&Gestión de ventas"
        '
        'Btn_ReptFacturacion
        '
        Me.Btn_ReptFacturacion.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptFacturacion.Image = My.Resources.Listado5
        Me.Btn_ReptFacturacion.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptFacturacion.Name = "Btn_ReptFacturacion"
        Me.Btn_ReptFacturacion.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoVentasGeneral, Me.Btn_ListadoVentasDetallado, Me.Btn_ListadoFacturaDescuento, Me.Btn_ListadoTopVentas, Me.Btn_ListadoFacturaCliente, Me.Btn_ListadoOperacionesPorHora, Me.Btn_ReptFactCredito, Me.Btn_ListadoComisionGrupoArticulo, Me.Btn_ListadoComisionMarcaArticulo, Me.btn_ListadoComisionVendedores, Me.btn_ListadoComisionRepartidores, Me.Btn_ListaMovVendedor, Me.Btn_ListadoCostoGanancia, Me.btn_ListadoComisionPorCobro, Me.Btn_ListadoFacturasSinDespachar, Me.Btn_ListadoFacturasDespachadas, Me.Btn_ListadoMovimientosPorProducto, Me.Btn_ListadoMovimientosPorProductoResumido, Me.Btn_Listado_VentasporArticulo, Me.Btn_Listado_VentasvsCompras})
        Me.Btn_ReptFacturacion.Text = "&Facturación"
        '
        'Btn_ListadoVentasGeneral
        '
        Me.Btn_ListadoVentasGeneral.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoVentasGeneral.Image = My.Resources.Listado3
        Me.Btn_ListadoVentasGeneral.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoVentasGeneral.Name = "Btn_ListadoVentasGeneral"
        Me.Btn_ListadoVentasGeneral.Text = "Listado de ventas general"
        '
        'Btn_ListadoVentasDetallado
        '
        Me.Btn_ListadoVentasDetallado.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoVentasDetallado.Image = My.Resources.Listado3
        Me.Btn_ListadoVentasDetallado.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoVentasDetallado.Name = "Btn_ListadoVentasDetallado"
        Me.Btn_ListadoVentasDetallado.Text = "Listado de ventas detallado"
        '
        'Btn_ListadoFacturaDescuento
        '
        Me.Btn_ListadoFacturaDescuento.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoFacturaDescuento.Image = My.Resources.Listado3
        Me.Btn_ListadoFacturaDescuento.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoFacturaDescuento.Name = "Btn_ListadoFacturaDescuento"
        Me.Btn_ListadoFacturaDescuento.Text = "Listado de facturas con descuento"
        '
        'Btn_ListadoTopVentas
        '
        Me.Btn_ListadoTopVentas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoTopVentas.Image = My.Resources.Listado3
        Me.Btn_ListadoTopVentas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoTopVentas.Name = "Btn_ListadoTopVentas"
        Me.Btn_ListadoTopVentas.Text = "Listado Top de ventas"
        '
        'Btn_ListadoFacturaCliente
        '
        Me.Btn_ListadoFacturaCliente.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoFacturaCliente.Image = My.Resources.Listado3
        Me.Btn_ListadoFacturaCliente.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoFacturaCliente.Name = "Btn_ListadoFacturaCliente"
        Me.Btn_ListadoFacturaCliente.Text = "Listado de ventas por cliente"
        '
        'Btn_ListadoOperacionesPorHora
        '
        Me.Btn_ListadoOperacionesPorHora.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoOperacionesPorHora.Image = My.Resources.Listado3
        Me.Btn_ListadoOperacionesPorHora.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoOperacionesPorHora.Name = "Btn_ListadoOperacionesPorHora"
        Me.Btn_ListadoOperacionesPorHora.Text = "Listado de operaciones por hora"
        '
        'Btn_ReptFactCredito
        '
        Me.Btn_ReptFactCredito.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptFactCredito.Image = My.Resources.Listado5
        Me.Btn_ReptFactCredito.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptFactCredito.Name = "Btn_ReptFactCredito"
        Me.Btn_ReptFactCredito.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoFacturaCredito, Me.Btn_ListaCuentasPorCobrar, Me.Btn_ListadoAbonosFactura, Me.Btn_ListadoFacturasConPlazoPagoVencido})
        Me.Btn_ReptFactCredito.Text = "&Ventas a crédito"
        '
        'Btn_ListadoFacturaCredito
        '
        Me.Btn_ListadoFacturaCredito.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoFacturaCredito.Image = My.Resources.Listado3
        Me.Btn_ListadoFacturaCredito.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoFacturaCredito.Name = "Btn_ListadoFacturaCredito"
        Me.Btn_ListadoFacturaCredito.Text = "Listado de ventas a crédito"
        '
        'Btn_ListaCuentasPorCobrar
        '
        Me.Btn_ListaCuentasPorCobrar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListaCuentasPorCobrar.Image = My.Resources.Listado3
        Me.Btn_ListaCuentasPorCobrar.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListaCuentasPorCobrar.Name = "Btn_ListaCuentasPorCobrar"
        Me.Btn_ListaCuentasPorCobrar.Text = "Listado de cuentas por cobrar"
        '
        'Btn_ListadoAbonosFactura
        '
        Me.Btn_ListadoAbonosFactura.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoAbonosFactura.Image = My.Resources.Listado3
        Me.Btn_ListadoAbonosFactura.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoAbonosFactura.Name = "Btn_ListadoAbonosFactura"
        Me.Btn_ListadoAbonosFactura.Text = "Listado de abonos Factura"
        '
        'Btn_ListadoFacturasConPlazoPagoVencido
        '
        Me.Btn_ListadoFacturasConPlazoPagoVencido.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoFacturasConPlazoPagoVencido.Image = My.Resources.Listado3
        Me.Btn_ListadoFacturasConPlazoPagoVencido.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoFacturasConPlazoPagoVencido.Name = "Btn_ListadoFacturasConPlazoPagoVencido"
        Me.Btn_ListadoFacturasConPlazoPagoVencido.Text = "Listado de Plazo de Pago Vencido"
        '
        'Btn_ListadoComisionGrupoArticulo
        '
        Me.Btn_ListadoComisionGrupoArticulo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoComisionGrupoArticulo.Image = My.Resources.Listado3
        Me.Btn_ListadoComisionGrupoArticulo.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoComisionGrupoArticulo.Name = "Btn_ListadoComisionGrupoArticulo"
        Me.Btn_ListadoComisionGrupoArticulo.Text = "Listado comisión por Grupo de Articulo"
        '
        'Btn_ListadoComisionMarcaArticulo
        '
        Me.Btn_ListadoComisionMarcaArticulo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoComisionMarcaArticulo.Image = My.Resources.Listado3
        Me.Btn_ListadoComisionMarcaArticulo.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoComisionMarcaArticulo.Name = "Btn_ListadoComisionMarcaArticulo"
        Me.Btn_ListadoComisionMarcaArticulo.Text = "Listado comisión por Marca"
        '
        'btn_ListadoComisionVendedores
        '
        Me.btn_ListadoComisionVendedores.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ListadoComisionVendedores.Image = My.Resources.Listado3
        Me.btn_ListadoComisionVendedores.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_ListadoComisionVendedores.Name = "btn_ListadoComisionVendedores"
        Me.btn_ListadoComisionVendedores.Text = "Listado comisión de vendedores"
        '
        'btn_ListadoComisionRepartidores
        '
        Me.btn_ListadoComisionRepartidores.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ListadoComisionRepartidores.Image = My.Resources.Listado3
        Me.btn_ListadoComisionRepartidores.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_ListadoComisionRepartidores.Name = "btn_ListadoComisionRepartidores"
        Me.btn_ListadoComisionRepartidores.Text = "Listado comisión de repartidores"
        '
        'Btn_ListaMovVendedor
        '
        Me.Btn_ListaMovVendedor.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListaMovVendedor.Image = My.Resources.Listado3
        Me.Btn_ListaMovVendedor.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListaMovVendedor.Name = "Btn_ListaMovVendedor"
        Me.Btn_ListaMovVendedor.Text = "Listado de movimientos por vendedor"
        '
        'Btn_ListadoCostoGanancia
        '
        Me.Btn_ListadoCostoGanancia.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoCostoGanancia.Image = My.Resources.Listado3
        Me.Btn_ListadoCostoGanancia.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoCostoGanancia.Name = "Btn_ListadoCostoGanancia"
        Me.Btn_ListadoCostoGanancia.Text = "Listado de Utilidad(Costo-Ganancia)"
        '
        'btn_ListadoComisionPorCobro
        '
        Me.btn_ListadoComisionPorCobro.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_ListadoComisionPorCobro.Image = My.Resources.Listado3
        Me.btn_ListadoComisionPorCobro.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_ListadoComisionPorCobro.Name = "btn_ListadoComisionPorCobro"
        Me.btn_ListadoComisionPorCobro.Text = "Listado de Comision por Cobro"
        '
        'Btn_ListadoFacturasSinDespachar
        '
        Me.Btn_ListadoFacturasSinDespachar.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoFacturasSinDespachar.Image = My.Resources.Listado3
        Me.Btn_ListadoFacturasSinDespachar.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoFacturasSinDespachar.Name = "Btn_ListadoFacturasSinDespachar"
        Me.Btn_ListadoFacturasSinDespachar.Text = "Listado de Facturas sin Despachar"
        '
        'Btn_ListadoFacturasDespachadas
        '
        Me.Btn_ListadoFacturasDespachadas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoFacturasDespachadas.Image = My.Resources.Listado3
        Me.Btn_ListadoFacturasDespachadas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoFacturasDespachadas.Name = "Btn_ListadoFacturasDespachadas"
        Me.Btn_ListadoFacturasDespachadas.Text = "Listado de Facturas Despachadas"
        '
        'Btn_ListadoMovimientosPorProducto
        '
        Me.Btn_ListadoMovimientosPorProducto.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoMovimientosPorProducto.Image = My.Resources.Listado3
        Me.Btn_ListadoMovimientosPorProducto.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoMovimientosPorProducto.Name = "Btn_ListadoMovimientosPorProducto"
        Me.Btn_ListadoMovimientosPorProducto.Text = "Listado de Ventas por producto"
        '
        'Btn_ListadoMovimientosPorProductoResumido
        '
        Me.Btn_ListadoMovimientosPorProductoResumido.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoMovimientosPorProductoResumido.Image = My.Resources.Listado3
        Me.Btn_ListadoMovimientosPorProductoResumido.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoMovimientosPorProductoResumido.Name = "Btn_ListadoMovimientosPorProductoResumido"
        Me.Btn_ListadoMovimientosPorProductoResumido.Text = "Listado de Ventas por producto Resumindo"
        '
        'Btn_Listado_VentasporArticulo
        '
        Me.Btn_Listado_VentasporArticulo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Listado_VentasporArticulo.Image = My.Resources.Listado3
        Me.Btn_Listado_VentasporArticulo.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Listado_VentasporArticulo.Name = "Btn_Listado_VentasporArticulo"
        Me.Btn_Listado_VentasporArticulo.Text = "Listado Ventas por Articulo"
        '
        'Btn_Listado_VentasvsCompras
        '
        Me.Btn_Listado_VentasvsCompras.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Listado_VentasvsCompras.Image = My.Resources.Listado3
        Me.Btn_Listado_VentasvsCompras.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_Listado_VentasvsCompras.Name = "Btn_Listado_VentasvsCompras"
        Me.Btn_Listado_VentasvsCompras.Text = "Listado Ventas Vs Compras"
        '
        'Btn_ReptNotaCredito
        '
        Me.Btn_ReptNotaCredito.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptNotaCredito.Image = My.Resources.Listado5
        Me.Btn_ReptNotaCredito.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptNotaCredito.Name = "Btn_ReptNotaCredito"
        Me.Btn_ReptNotaCredito.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoNotaCredito})
        Me.Btn_ReptNotaCredito.Text = "&Notas de crédito"
        '
        'Btn_ListadoNotaCredito
        '
        Me.Btn_ListadoNotaCredito.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoNotaCredito.Image = My.Resources.Listado3
        Me.Btn_ListadoNotaCredito.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoNotaCredito.Name = "Btn_ListadoNotaCredito"
        Me.Btn_ListadoNotaCredito.Text = "Listado de notas de crédito"
        '
        'Btn_ReptCobro
        '
        Me.Btn_ReptCobro.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptCobro.Image = My.Resources.Listado5
        Me.Btn_ReptCobro.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptCobro.Name = "Btn_ReptCobro"
        Me.Btn_ReptCobro.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoVentasFormaPago, Me.Btn_ListadoCobrosPorDocumento, Me.Btn_ReptCobroOM, Me.Btn_ReptIGTF, Me.Btn_ReptVuelto})
        Me.Btn_ReptCobro.Text = "&Cobros"
        '
        'Btn_ListadoVentasFormaPago
        '
        Me.Btn_ListadoVentasFormaPago.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoVentasFormaPago.Image = My.Resources.Listado3
        Me.Btn_ListadoVentasFormaPago.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoVentasFormaPago.Name = "Btn_ListadoVentasFormaPago"
        Me.Btn_ListadoVentasFormaPago.Text = "Listado de ventas por forma de pago"
        '
        'Btn_ListadoCobrosPorDocumento
        '
        Me.Btn_ListadoCobrosPorDocumento.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoCobrosPorDocumento.Image = My.Resources.Listado3
        Me.Btn_ListadoCobrosPorDocumento.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoCobrosPorDocumento.Name = "Btn_ListadoCobrosPorDocumento"
        Me.Btn_ListadoCobrosPorDocumento.Text = "Listado de cobros por documento"
        '
        'Btn_ReptCobroOM
        '
        Me.Btn_ReptCobroOM.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptCobroOM.Image = My.Resources.Listado5
        Me.Btn_ReptCobroOM.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptCobroOM.Name = "Btn_ReptCobroOM"
        Me.Btn_ReptCobroOM.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoVentasOM, Me.btn_SerialesOM})
        Me.Btn_ReptCobroOM.Text = "&Cobros moneda extranjera"
        '
        'Btn_ListadoVentasOM
        '
        Me.Btn_ListadoVentasOM.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoVentasOM.Image = My.Resources.Listado3
        Me.Btn_ListadoVentasOM.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoVentasOM.Name = "Btn_ListadoVentasOM"
        Me.Btn_ListadoVentasOM.Text = "Listado de ventas en otras monedas"
        '
        'btn_SerialesOM
        '
        Me.btn_SerialesOM.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_SerialesOM.Image = My.Resources.Listado3
        Me.btn_SerialesOM.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_SerialesOM.Name = "btn_SerialesOM"
        Me.btn_SerialesOM.Text = "Listado seriales OM"
        '
        'Btn_ReptIGTF
        '
        Me.Btn_ReptIGTF.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptIGTF.Image = My.Resources.Listado5
        Me.Btn_ReptIGTF.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptIGTF.Name = "Btn_ReptIGTF"
        Me.Btn_ReptIGTF.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadodeIGTF, Me.Btn_ListadodeIGTFagrupado})
        Me.Btn_ReptIGTF.Text = "&IGTF"
        '
        'Btn_ListadodeIGTF
        '
        Me.Btn_ListadodeIGTF.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadodeIGTF.Image = My.Resources.Listado3
        Me.Btn_ListadodeIGTF.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadodeIGTF.Name = "Btn_ListadodeIGTF"
        Me.Btn_ListadodeIGTF.Text = "Listado de IGTF"
        '
        'Btn_ListadodeIGTFagrupado
        '
        Me.Btn_ListadodeIGTFagrupado.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadodeIGTFagrupado.Image = My.Resources.Listado3
        Me.Btn_ListadodeIGTFagrupado.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadodeIGTFagrupado.Name = "Btn_ListadodeIGTFagrupado"
        Me.Btn_ListadodeIGTFagrupado.Text = "Listado de IGTF agrupado"
        '
        'Btn_ReptVuelto
        '
        Me.Btn_ReptVuelto.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptVuelto.Image = My.Resources.Listado5
        Me.Btn_ReptVuelto.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptVuelto.Name = "Btn_ReptVuelto"
        Me.Btn_ReptVuelto.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_Vueltos, Me.Btn_ListadoVueltosBs, Me.Btn_ListadoSobrantes})
        Me.Btn_ReptVuelto.Text = "&Vueltos y sobrantes"
        '
        'btn_Vueltos
        '
        Me.btn_Vueltos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_Vueltos.Image = My.Resources.Listado3
        Me.btn_Vueltos.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.btn_Vueltos.Name = "btn_Vueltos"
        Me.btn_Vueltos.Text = "Listado de vueltos"
        '
        'Btn_ListadoVueltosBs
        '
        Me.Btn_ListadoVueltosBs.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoVueltosBs.Image = My.Resources.Listado3
        Me.Btn_ListadoVueltosBs.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoVueltosBs.Name = "Btn_ListadoVueltosBs"
        Me.Btn_ListadoVueltosBs.Text = "Listado de vueltos en bolivares"
        '
        'Btn_ListadoSobrantes
        '
        Me.Btn_ListadoSobrantes.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoSobrantes.Image = My.Resources.Listado3
        Me.Btn_ListadoSobrantes.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoSobrantes.Name = "Btn_ListadoSobrantes"
        Me.Btn_ListadoSobrantes.Text = "Listado sobrantes"
        '
        'Btn_ReptCotizacion
        '
        Me.Btn_ReptCotizacion.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptCotizacion.Image = My.Resources.Listado5
        Me.Btn_ReptCotizacion.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptCotizacion.Name = "Btn_ReptCotizacion"
        Me.Btn_ReptCotizacion.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoCotizaciones})
        Me.Btn_ReptCotizacion.Text = "&Cotizaciones"
        '
        'Btn_ListadoCotizaciones
        '
        Me.Btn_ListadoCotizaciones.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoCotizaciones.Image = My.Resources.Listado3
        Me.Btn_ListadoCotizaciones.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoCotizaciones.Name = "Btn_ListadoCotizaciones"
        Me.Btn_ListadoCotizaciones.Text = "Listado de cotizaciones"
        '
        'Btn_ReptOrdenEntrega
        '
        Me.Btn_ReptOrdenEntrega.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptOrdenEntrega.Image = My.Resources.Listado5
        Me.Btn_ReptOrdenEntrega.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptOrdenEntrega.Name = "Btn_ReptOrdenEntrega"
        Me.Btn_ReptOrdenEntrega.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoOrdenDeEntrega})
        Me.Btn_ReptOrdenEntrega.Text = "&Orden de Entrega"
        '
        'Btn_ListadoOrdenDeEntrega
        '
        Me.Btn_ListadoOrdenDeEntrega.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoOrdenDeEntrega.Image = My.Resources.Listado3
        Me.Btn_ListadoOrdenDeEntrega.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoOrdenDeEntrega.Name = "Btn_ListadoOrdenDeEntrega"
        Me.Btn_ListadoOrdenDeEntrega.Text = "Listado de Ordenes de Entrega"
        '
        'Btn_ReptBoveda
        '
        Me.Btn_ReptBoveda.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptBoveda.Image = My.Resources.Boveda
        Me.Btn_ReptBoveda.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptBoveda.Name = "Btn_ReptBoveda"
        Me.Btn_ReptBoveda.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoEgresos, Me.Btn_ListadodeIngresos})
        Me.Btn_ReptBoveda.Text = "Gestión de Boveda"
        '
        'Btn_ListadoEgresos
        '
        Me.Btn_ListadoEgresos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoEgresos.Image = My.Resources.Listado3
        Me.Btn_ListadoEgresos.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoEgresos.Name = "Btn_ListadoEgresos"
        Me.Btn_ListadoEgresos.Text = "Listados de Egresos de boveda"
        '
        'Btn_ListadodeIngresos
        '
        Me.Btn_ListadodeIngresos.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadodeIngresos.Image = My.Resources.Listado3
        Me.Btn_ListadodeIngresos.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadodeIngresos.Name = "Btn_ListadodeIngresos"
        Me.Btn_ListadodeIngresos.Text = "Listado de Ingresos de boveda"
        '
        'Btn_ReptLibroVenta
        '
        Me.Btn_ReptLibroVenta.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptLibroVenta.Image = My.Resources.Listado3
        Me.Btn_ReptLibroVenta.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptLibroVenta.Name = "Btn_ReptLibroVenta"
        Me.Btn_ReptLibroVenta.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_LibrodeVentas, Me.Btn_LibrodeVentasDetallado, Me.Btn_LibrodeInventario})
        Me.Btn_ReptLibroVenta.Text = "&Libros de venta"
        '
        'Btn_LibrodeVentas
        '
        Me.Btn_LibrodeVentas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_LibrodeVentas.Image = My.Resources.Listado3
        Me.Btn_LibrodeVentas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_LibrodeVentas.Name = "Btn_LibrodeVentas"
        Me.Btn_LibrodeVentas.Text = "Libro de ventas"
        '
        'Btn_LibrodeVentasDetallado
        '
        Me.Btn_LibrodeVentasDetallado.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_LibrodeVentasDetallado.Image = My.Resources.Listado3
        Me.Btn_LibrodeVentasDetallado.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_LibrodeVentasDetallado.Name = "Btn_LibrodeVentasDetallado"
        Me.Btn_LibrodeVentasDetallado.Text = "Libro de ventas detallado"
        '
        'Btn_LibrodeInventario
        '
        Me.Btn_LibrodeInventario.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_LibrodeInventario.Image = My.Resources.Listado3
        Me.Btn_LibrodeInventario.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_LibrodeInventario.Name = "Btn_LibrodeInventario"
        Me.Btn_LibrodeInventario.Text = "Libro de inventario"
        '
        'Btn_ReptOfertas
        '
        Me.Btn_ReptOfertas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ReptOfertas.Image = My.Resources.Descuento
        Me.Btn_ReptOfertas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ReptOfertas.Name = "Btn_ReptOfertas"
        Me.Btn_ReptOfertas.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Btn_ListadoPromosActivas, Me.Btn_ListadoPromosActivasPorArticulo, Me.Btn_ListadoGiftCards, Me.Btn_ListadoWallets, Me.Btn_ListadoTransaccionesWallets})
        Me.Btn_ReptOfertas.Text = "&Gestión de Ofertas"
        '
        'Btn_ListadoPromosActivas
        '
        Me.Btn_ListadoPromosActivas.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoPromosActivas.Image = My.Resources.Listado3
        Me.Btn_ListadoPromosActivas.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoPromosActivas.Name = "Btn_ListadoPromosActivas"
        Me.Btn_ListadoPromosActivas.Text = "Listado de Promociones Activas"
        '
        'Btn_ListadoPromosActivasPorArticulo
        '
        Me.Btn_ListadoPromosActivasPorArticulo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoPromosActivasPorArticulo.Image = My.Resources.Listado3
        Me.Btn_ListadoPromosActivasPorArticulo.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoPromosActivasPorArticulo.Name = "Btn_ListadoPromosActivasPorArticulo"
        Me.Btn_ListadoPromosActivasPorArticulo.Text = "Listado de Promociones Activas Por Articulo"
        '
        'Btn_ListadoGiftCards
        '
        Me.Btn_ListadoGiftCards.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoGiftCards.Image = My.Resources.Listado3
        Me.Btn_ListadoGiftCards.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoGiftCards.Name = "Btn_ListadoGiftCards"
        Me.Btn_ListadoGiftCards.Text = "Listado de Gift Cards"
        '
        'Btn_ListadoWallets
        '
        Me.Btn_ListadoWallets.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoWallets.Image = My.Resources.Listado3
        Me.Btn_ListadoWallets.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoWallets.Name = "Btn_ListadoWallets"
        Me.Btn_ListadoWallets.Text = "Listado de Wallets"
        '
        'Btn_ListadoTransaccionesWallets
        '
        Me.Btn_ListadoTransaccionesWallets.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_ListadoTransaccionesWallets.Image = My.Resources.Listado3
        Me.Btn_ListadoTransaccionesWallets.ImageFixedSize = New System.Drawing.Size(15, 15)
        Me.Btn_ListadoTransaccionesWallets.Name = "Btn_ListadoTransaccionesWallets"
        Me.Btn_ListadoTransaccionesWallets.Text = "Listado de Transacciones de Wallets"
        '
        'Btn_Ayuda
        '
        Me.Btn_Ayuda.AutoExpandOnClick = True
        Me.Btn_Ayuda.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_Ayuda.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_Ayuda.Image = My.Resources.Ayuda
        Me.Btn_Ayuda.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_Ayuda.Name = "Btn_Ayuda"
        Me.Btn_Ayuda.SubItemsExpandWidth = 14
        Me.Btn_Ayuda.Text = "&Ayuda"
        Me.Btn_Ayuda.Visible = False
        '
        'Btn_AcercaDe
        '
        Me.Btn_AcercaDe.AutoExpandOnClick = True
        Me.Btn_AcercaDe.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Btn_AcercaDe.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Btn_AcercaDe.Image = My.Resources.Ayuda3
        Me.Btn_AcercaDe.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.Btn_AcercaDe.Name = "Btn_AcercaDe"
        Me.Btn_AcercaDe.SubItemsExpandWidth = 14
        Me.Btn_AcercaDe.Text = "&Acerca de"
        '
        'RibbonTabItem1
        '
        Me.RibbonTabItem1.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.RibbonTabItem1.CanCustomize = False
        Me.RibbonTabItem1.Checked = True
        Me.RibbonTabItem1.ColorTable = DevComponents.DotNetBar.eRibbonTabColor.Orange
        Me.RibbonTabItem1.FontBold = True
        Me.RibbonTabItem1.Image = My.Resources.IconoConfiguracion
        Me.RibbonTabItem1.ImageFixedSize = New System.Drawing.Size(23, 23)
        Me.RibbonTabItem1.Name = "RibbonTabItem1"
        Me.RibbonTabItem1.Panel = Me.RibbonPanel1
        Me.RibbonTabItem1.Text = "&Configuración"
        '
        'RibbonTabItem2
        '
        Me.RibbonTabItem2.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.RibbonTabItem2.ColorTable = DevComponents.DotNetBar.eRibbonTabColor.Orange
        Me.RibbonTabItem2.FontBold = True
        Me.RibbonTabItem2.Image = My.Resources.GraficoEstadisticas
        Me.RibbonTabItem2.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.RibbonTabItem2.Name = "RibbonTabItem2"
        Me.RibbonTabItem2.Panel = Me.RibbonPanel2
        Me.RibbonTabItem2.Text = "Transacciones"
        '
        'RibbonTabItem3
        '
        Me.RibbonTabItem3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.RibbonTabItem3.ColorTable = DevComponents.DotNetBar.eRibbonTabColor.Orange
        Me.RibbonTabItem3.FontBold = True
        Me.RibbonTabItem3.Image = My.Resources.ERP3
        Me.RibbonTabItem3.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.RibbonTabItem3.Name = "RibbonTabItem3"
        Me.RibbonTabItem3.Panel = Me.RibbonPanel3
        Me.RibbonTabItem3.Text = "&Integración ERP"
        '
        'RibbonTabItem4
        '
        Me.RibbonTabItem4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.RibbonTabItem4.ColorTable = DevComponents.DotNetBar.eRibbonTabColor.Orange
        Me.RibbonTabItem4.FontBold = True
        Me.RibbonTabItem4.Image = My.Resources.Carpeta
        Me.RibbonTabItem4.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.RibbonTabItem4.Name = "RibbonTabItem4"
        Me.RibbonTabItem4.Panel = Me.RibbonPanel4
        Me.RibbonTabItem4.Text = "&Utilidades"
        '
        'grd_vista2
        '
        Me.grd_vista2.AllowUserToAddRows = False
        Me.grd_vista2.AllowUserToDeleteRows = False
        Me.grd_vista2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom
        Me.grd_vista2.BackgroundColor = System.Drawing.Color.FromArgb(234, 241, 246)
        Me.grd_vista2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grd_vista2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grd_vista2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grd_vista2.Location = New System.Drawing.Point(628, 329)
        Me.grd_vista2.MultiSelect = False
        Me.grd_vista2.Name = "grd_vista2"
    End Sub

End Class
