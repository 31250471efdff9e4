Partial Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_IGTF1 As System.Windows.Forms.TextBox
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Txt_Anticipo2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Anticipo1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Anticipo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Anticipos As System.Windows.Forms.Label
    Friend WithEvents Lnk_Anticipo As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Txt_VueltoPagoMovil As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_VueltoPagoMovil As System.Windows.Forms.Label
    Friend WithEvents Lnk_VueltoPagoM As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_VueltoTransferenciaOM As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_VueltoTransfOM As System.Windows.Forms.Label
    Friend WithEvents Lnk_VueltoTransfOM As System.Windows.Forms.LinkLabel
End Class
