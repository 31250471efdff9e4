Partial Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_Pesos1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Pesos As System.Windows.Forms.TextBox
    Friend WithEvents lnk_Euro As System.Windows.Forms.LinkLabel
    Friend WithEvents Lbl_Euros As System.Windows.Forms.Label
    Friend WithEvents lnk_Pesos As System.Windows.Forms.LinkLabel
    Friend WithEvents Lbl_Pesos As System.Windows.Forms.Label
    Friend WithEvents lnk_transEUROS As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_transEUROS2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_transEUROS1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_TransferanciaEuro As System.Windows.Forms.Label
    Friend WithEvents Txt_transEUROS As System.Windows.Forms.TextBox
    Friend WithEvents lnk_transPESOS As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_transPESOS2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_transPESOS1 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_TransferanciaPesos As System.Windows.Forms.Label
    Friend WithEvents Txt_transPESOS As System.Windows.Forms.TextBox
    Friend WithEvents Lnk_OM As System.Windows.Forms.LinkLabel
    Friend WithEvents Lnk_VueltoEfectivoUSD As System.Windows.Forms.LinkLabel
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
End Class
