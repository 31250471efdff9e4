Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_MediosDeEnvio As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_ListadoComisionPorCobro As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_TrasladoBoveda As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ImpresionRFID As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoMotivosMerma As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoFacturasSinDespachar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoFacturasDespachadas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoArticulosSinExhibir As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptOfertas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoPromosActivas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoGiftCards As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoWallets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoTransaccionesWallets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoDenominacionesPorCierre As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoDenominacionesPorCierreAgrupado As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ImpresionEtiquetasRecepcion As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ConfigSucIntegracion As DevComponents.DotNetBar.ButtonItem
    Private WithEvents Label13 As System.Windows.Forms.Label
    Private WithEvents Lbl_IGTF_Usd As System.Windows.Forms.Label
    Private WithEvents Label7 As System.Windows.Forms.Label
    Private WithEvents Lbl_TotalVentasUsd As System.Windows.Forms.Label
    Friend WithEvents Btn_GestionRetenciones As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReintegroRetencionIVA As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_GestionMotivos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoReintegroRetencionesIVA As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TimerParametrizaciones As System.Windows.Forms.Timer
    Friend WithEvents Btn_ListadoRecuentoDeInventario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoPromosActivasPorArticulo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoVentasDetallado As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoMovimientoSustanciasControladas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoVentasSustanciasControladas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoDeProductos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_ListadoComisionRepartidores As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_Listado_ComprasProveedores As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_Listado_VentasvsCompras As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_Listado_VentasporArticulo As DevComponents.DotNetBar.ButtonItem
End Class
