Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_Maestro_Repartidores As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoComisionGrupoArticulo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_ListadoComisionVendedores As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_GestionPrecios As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_ListaPrecios As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_CambioPrecio As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_AjusteInventario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_EliminaVentaEnEspera As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoCuadreCaja As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListaMovVendedor As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListaCuentasPorCobrar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoFacturasConPlazoPagoVencido As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoAbonosFactura As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_FormasdeReintegro As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_Fornasdepago As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoCostoGanancia As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ParametrizacionLibroVentas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bnt_AuditoriaPorDocumento As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_LibrosParametrizados As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_LibrodeVentasByCalendario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_LibrodeInventario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_LibrodeInventarioByCalendario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroAlmacen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroUbicaciones As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroContribuyentes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroRetenciones As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_Fidelizacion As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TimerNotificacionCambioPrecios As Timer
    Friend WithEvents Btn_ArquearCaja As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_CerrarCaja As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MotivoNc As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MotivosAjusInv As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MotivosNotaDebito As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_CanalesDeVenta As DevComponents.DotNetBar.ButtonItem
End Class
