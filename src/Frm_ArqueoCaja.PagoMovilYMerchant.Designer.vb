Partial Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lbl_VueltoDolares As System.Windows.Forms.Label
    Friend WithEvents Txt_VueltoEfectivoUSD As System.Windows.Forms.TextBox
    Friend WithEvents Lnk_VueltoEfectivoCOP As System.Windows.Forms.LinkLabel
    Friend WithEvents Lbl_VueltoPesos As System.Windows.Forms.Label
    Friend WithEvents Txt_VueltoEfectivoCOP As System.Windows.Forms.TextBox
    Friend WithEvents Lnk_VueltoEfectivoEUR As System.Windows.Forms.LinkLabel
    Friend WithEvents Lbl_VueltoEuros As System.Windows.Forms.Label
    Friend WithEvents Txt_VueltoEfectivoEUR As System.Windows.Forms.TextBox
    Friend WithEvents Lnk_PaseaBoveda As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_PaseBoveda2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_PaseBoveda1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_PaseABoveda As System.Windows.Forms.Label
    Friend WithEvents Txt_PaseBoveda As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Txt_IGTF As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_IGTF As System.Windows.Forms.Label
    Friend WithEvents Lnk_IGTF As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_IGTF2 As System.Windows.Forms.TextBox
    Friend WithEvents lnk_pagoMovil As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_PagoMovil2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_PagoMovil1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_PagoMovil As System.Windows.Forms.Label
    Friend WithEvents Txt_PagoMovil As System.Windows.Forms.TextBox
    Friend WithEvents lnk_megaSoft As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_Megasoft2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Megasoft1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_TransferanciaMerchant As System.Windows.Forms.Label
    Friend WithEvents Txt_Megasoft As System.Windows.Forms.TextBox
    Friend WithEvents lnk_merchant As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_Merchant2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Merchant1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Merchant As System.Windows.Forms.Label
    Friend WithEvents Txt_Merchant As System.Windows.Forms.TextBox
    Friend WithEvents cmb_Moneda As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_MonedaVisualizacion As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Lnk_MontoApertura As System.Windows.Forms.LinkLabel
End Class
