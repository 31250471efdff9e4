Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_CuentaMerchant As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ExistenciaCombo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptCotizacion As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoCotizaciones As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoAnticiposPorCliente As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_EstadoCuentaCliente As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_ListaRecepcion As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoTrasladosRealizados As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoArticulosStockNegativo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoInventarioFinaciero As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_Solicitudes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_SolicitudTransladoMercancia As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_SolicTrasladosRecibidas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_OrdenCompra As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_EntradaMercancia As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_FacturaProveedor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_NotaCreditoProveedor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_TrasladosMercancia As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_RecepcionMercancia As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroArticulo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroGrupoArticulo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroSubGrupoArticulo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroMarca As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroDepartamento As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_Proveedores As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_Ofertas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_GestionUndMed As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroUndsMedida As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroGrpUndsMed As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroCategorias As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroColores As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroTexturas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroFormGeometrica As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroComposicion As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_Maestro_Vendedores As DevComponents.DotNetBar.ButtonItem
End Class
