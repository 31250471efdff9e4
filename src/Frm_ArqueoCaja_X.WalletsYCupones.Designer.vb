Partial Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_OtrasRetenciones1 As TextBox
    Friend WithEvents Txt_OtrasRetenciones As TextBox
    Friend WithEvents Lbl_OtrasRetenciones As Label
    Friend WithEvents Lnk_OtrasRetenciones As LinkLabel
    Friend WithEvents Txt_Wallet2 As TextBox
    Friend WithEvents Txt_Wallet1 As TextBox
    Friend WithEvents Txt_Wallet As TextBox
    Friend WithEvents Lbl_Wallet As Label
    Friend WithEvents Lnk_Wallet As LinkLabel
    Friend WithEvents Txt_OtrasFormasPago2 As TextBox
    Friend WithEvents Txt_OtrasFormasPago1 As TextBox
    Friend WithEvents Txt_OtrasFormasPago As TextBox
    Friend WithEvents Lbl_OtrasFormasPago As Label
    Friend WithEvents Lnk_OtrasFormasPago As LinkLabel
    Friend WithEvents Txt_BeneficioCorporativo2 As TextBox
    Friend WithEvents Txt_BeneficioCorporativo1 As TextBox
    Friend WithEvents Txt_BeneficioCorporativo As TextBox
    Friend WithEvents Lbl_BeneficioCorporativo As Label
    Friend WithEvents Lnk_BeneficioCorporativo As LinkLabel
    Friend WithEvents Txt_Cupon2 As TextBox
    Friend WithEvents Txt_Cupon1 As TextBox
    Friend WithEvents Txt_Cupon As TextBox
    Friend WithEvents Lbl_Cupon As Label
    Friend WithEvents Lnk_Cupon As LinkLabel
    Friend WithEvents Txt_PagosEcommerce2 As TextBox
    Friend WithEvents Txt_PagosEcommerce1 As TextBox
    Friend WithEvents Txt_PagosEcommerce As TextBox
    Friend WithEvents Lbl_PagosEcommerce As Label
    Friend WithEvents Lnk_PagosEcommerce As LinkLabel
End Class
