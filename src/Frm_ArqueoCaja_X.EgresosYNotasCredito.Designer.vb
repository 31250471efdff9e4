Partial Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_Egresos1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Egresos As System.Windows.Forms.Label
    Friend WithEvents Txt_Egresos As System.Windows.Forms.TextBox
    Friend WithEvents lnk_FactCred As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_retenciones As System.Windows.Forms.LinkLabel
    Friend WithEvents txt_ret2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_ret1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_fc2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_fc1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_PagoNotaCred2 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_PagoNC As System.Windows.Forms.Label
    Friend WithEvents Txt_PagoNotaCred As System.Windows.Forms.TextBox
    Friend WithEvents lnk_pcnc As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_PagoNotaCred1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_ReintDifPagoNC As System.Windows.Forms.Label
    Friend WithEvents Txt_ReiPagoNC As System.Windows.Forms.TextBox
    Friend WithEvents lnk_ReiPagoNC As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_nc As System.Windows.Forms.TextBox
    Friend WithEvents Txt_OM As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_OM As System.Windows.Forms.Label
    Friend WithEvents Txt_VueltoEfectivo As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Sobrante As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_VueltoEfectivo As System.Windows.Forms.Label
    Friend WithEvents Lbl_Sobrantes As System.Windows.Forms.Label
    Friend WithEvents Lnk_VueltoEfectivo As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_Sobrante As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_Dolares1 As TextBox
    Friend WithEvents Txt_Euros2 As TextBox
    Friend WithEvents Txt_Euros1 As TextBox
    Friend WithEvents Txt_Euros As TextBox
    Friend WithEvents Txt_Pesos2 As TextBox

End Class
