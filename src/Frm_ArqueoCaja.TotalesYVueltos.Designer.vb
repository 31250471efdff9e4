Partial Class Frm_ArqueoCaja
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents Txt_VueltoTransferencia As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_VueltoTransf As System.Windows.Forms.Label
    Friend WithEvents Lnk_VueltoTranf As System.Windows.Forms.LinkLabel
    Friend WithEvents Lbl_Comentarios As System.Windows.Forms.Label
    Friend WithEvents Txt_TotalArqueo2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_TotalArqueo1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_TotalArqueoTeorico As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Total As System.Windows.Forms.Label
    Friend WithEvents Lbl_Reintegros As System.Windows.Forms.Label
    Friend WithEvents Lnk_Reintegros As System.Windows.Forms.LinkLabel
    Friend WithEvents Lbl_CantFactCred As System.Windows.Forms.Label
    Friend WithEvents Txt_TotalFactCredito As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_CobradoFacturasContado As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_FacturaContado As System.Windows.Forms.Label
    Friend WithEvents Txt_Reintegros2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Reintegros1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Reintegros As System.Windows.Forms.TextBox
    Friend WithEvents Txt_TotalCierreX_Fisico As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_TotalImpresora As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Txt_Sobrante As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Sobrantes As System.Windows.Forms.Label
    Friend WithEvents Lnk_VueltoMerchant As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_FactCont As System.Windows.Forms.LinkLabel
    Friend WithEvents Txt_GiftCard2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_GiftCard1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_GiftCard As System.Windows.Forms.TextBox

End Class
