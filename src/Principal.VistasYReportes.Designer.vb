Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_Ayuda As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_AcercaDe As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoVentasFormaPago As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoCobrosPorDocumento As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_BajarERP As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ConfirmarCambioPrecioSAPB1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoDocumentosPorIntegrar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoNotaCredito As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoVentasOM As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoInsuficienciaenVentas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoFacturaDescuento As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptInventario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_listadoexistencia As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptCajas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadodePrecios As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoMovimientosCajaxFormaPago As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MovimientosCajaAgrupado As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_GestionArticulos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoMovimientosPorProducto As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoMovimientosPorProductoResumido As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoMovimientosPorProductoInventario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoMovimientosPorProductoInventarioResumido As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadEntradasenTienda As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListatoIOD As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoTopVentas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoFacturaCliente As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Timer4 As Timer
    Friend WithEvents btn_user As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoExistenciaConsolidado As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents grd_vista2 As DataGridView
    Friend WithEvents Grd_vista1 As DataGridView
    Friend WithEvents cbo_vista As Bunifu.Framework.UI.BunifuDropdown
    Friend WithEvents BunifuCustomLabel2 As Bunifu.Framework.UI.BunifuCustomLabel
    Private WithEvents panel2 As Panel
    Private WithEvents Lbl_DescArt_Mas_Vendido As Label
    Private WithEvents Panel3 As Panel
    Private WithEvents Lbl_FacturaMasAlta As Label
    Private WithEvents Label5 As Label
    Private WithEvents Lbl_Operaciones As Label
    Private WithEvents Label10 As Label
End Class
