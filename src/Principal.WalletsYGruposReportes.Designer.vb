Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_GiftCards As DevComponents.DotNetBar.ButtonItem

    Friend WithEvents Btn_OpcionesWallets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_RecargaWallets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_DebitoWallets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ActivacionWallets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_Wallets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_MaestroGrupoWallets As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_CampaniaDonaciones As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_SerialesOM As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoArticulosSinMovimientos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadodeIGTF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadodeIGTFagrupado As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoVueltosBs As DevComponents.DotNetBar.ButtonItem
    Private WithEvents LblIGTFBS As Label
    Private WithEvents Lbl_IGTF_CobrosBs As Label
    Private WithEvents LblIGTFUSD As Label
    Private WithEvents Lbl_IGTF_CobrosUsd As Label
    Private WithEvents Label9 As Label
    Private WithEvents Lbl_IGTF As Label
    Friend WithEvents Btn_ReptFacturacion As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptFactCredito As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptNotaCredito As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptCobro As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptVuelto As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptCobroOM As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptLibroVenta As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem68 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_nivel_usuario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoClientes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoSerialesDisponible As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoAuditoriaSeriales As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoFacturaCredito As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptIGTF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Btn_GestionInventario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ConfirmaEntrega As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_tasacambio As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_AuditoriaSistema As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoOperacionesPorHora As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_IngresosBoveda As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptBoveda As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoEgresos As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadodeIngresos As DevComponents.DotNetBar.ButtonItem
End Class
