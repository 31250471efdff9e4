Partial Class Principal
    Inherits System.Windows.Forms.Form

    Friend WithEvents BottomPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Lbl_Fecha As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Lbl_Compañia As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Lbl_Usuario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Mnu_consultacierregeneral As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mnu_LV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mensaje As System.Windows.Forms.StatusStrip
    Friend WithEvents Etiqueta As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents Btn_Cambio_Usuario As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_Finalizar As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonTabItem1 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem2 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem3 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonTabItem4 As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ButtonItem44 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem45 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem46 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem47 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem18 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_detalles_empresa As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_parametrizaciones As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_usuarios As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_FormasdePago As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_cajas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_GestionSociosdeNegocio As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ReptVentas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem33 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_Clientes As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_cajas_maestro As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_cajasestatus As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_Etiquetas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ImpresionEtiquetas As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ImpresionEtiquetasPeso As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ImpresionHabladores As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Btn_ListadoVentasGeneral As DevComponents.DotNetBar.ButtonItem

End Class
