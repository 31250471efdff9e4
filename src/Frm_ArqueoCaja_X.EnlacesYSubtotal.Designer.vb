Partial Class Frm_ArqueoCaja_X
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_Efectivo1 As TextBox
    Friend WithEvents Txt_TarjCredito1 As TextBox
    Friend WithEvents Txt_TarjetaUSD1 As TextBox
    Friend WithEvents Txt_TarjDebito1 As TextBox
    Friend WithEvents Txt_Transferencia1 As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Txt_Dolares2 As TextBox
    Friend WithEvents txt_nc2 As TextBox
    Friend WithEvents Txt_TransferenciaUSD2 As TextBox
    Friend WithEvents Txt_Efectivo2 As TextBox
    Friend WithEvents Txt_TarjCredito2 As TextBox
    Friend WithEvents Txt_TarjetaUSD2 As TextBox
    Friend WithEvents Txt_TarjDebito2 As TextBox
    Friend WithEvents Txt_Transferencia2 As TextBox
    Friend WithEvents lnk_efectivo As LinkLabel
    Friend WithEvents lnk_tarjUSD As LinkLabel
    Friend WithEvents lnk_tdeb As LinkLabel
    Friend WithEvents lnk_tcred As LinkLabel
    Friend WithEvents lnk_Dolares As LinkLabel
    Friend WithEvents lnk_transUSD As LinkLabel
    Friend WithEvents lnl_transf As LinkLabel
    Friend WithEvents lnk_nc As LinkLabel
    Friend WithEvents Lbl_SubTotal As Label
    Friend WithEvents Txt_SubTotalArqueo2 As TextBox
    Friend WithEvents Txt_SubTotalArqueo1 As TextBox
    Friend WithEvents Txt_SubTotalArqueoT As TextBox
    Friend WithEvents Lbl_CantFactCont As Label
    Friend WithEvents Txt_facturas As TextBox
    Friend WithEvents Lbl_CantNC As Label
    Friend WithEvents lnk_egresos As LinkLabel
    Friend WithEvents Txt_Egresos2 As TextBox
End Class
