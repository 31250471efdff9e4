Partial Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lbl_GiftCard As System.Windows.Forms.Label
    Friend WithEvents Lnk_GiftCard As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_Cashea1 As System.Windows.Forms.TextBox
    Friend WithEvents Lnk_Cashea As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_Cashea2 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cashea As System.Windows.Forms.Label
    Friend WithEvents Txt_Cashea As System.Windows.Forms.TextBox
    Friend WithEvents Txt_OtrasRetenciones2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_OtrasRetenciones1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_OtrasRetenciones As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_OtrasRetenciones As System.Windows.Forms.Label
    Friend WithEvents Lnk_OtrasRetenciones As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_IGTF1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Wallet2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Wallet1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Wallet As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Wallet As System.Windows.Forms.Label
    Friend WithEvents Lnk_Wallet As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_OtrasFormasPago2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_OtrasFormasPago1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_OtrasFormasPago As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_OtrasFormasPago As System.Windows.Forms.Label
    Friend WithEvents Lnk_OtrasFormasPago As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_BeneficioCorporativo2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_BeneficioCorporativo1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_BeneficioCorporativo As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_BeneficioCorporativo As System.Windows.Forms.Label
    Friend WithEvents Lnk_BeneficioCorporativo As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_Cupon2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Cupon1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Cupon As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cupon As System.Windows.Forms.Label
    Friend WithEvents Lnk_Cupon As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_PagosEcommerce2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_PagosEcommerce1 As System.Windows.Forms.TextBox
End Class
