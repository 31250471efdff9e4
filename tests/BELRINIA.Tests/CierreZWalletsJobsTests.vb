Imports BELRINIA

' The Z count of CAJA 1's opening 2 and a wallet's history, through their forms against the stand-in's seed:
' opening 2 expected 191.25 in cash (with its float) and its X count this afternoon counted as much.
<Collection("Globales.Ws")>
Public Class CierreZWalletsJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Tops the wallet up through its form.
    Friend Shared Sub Recargar(CodWallet As String, Monto As String)
        Using f As New Frm_RecargaWallet
            f.Show()
            f.BuscarWallet(CodWallet)
            f.Txt_MontoRecarga.Text = Monto
            f.Btn_Guardar.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub CierreZMuestraLoEsperadoYLoDeclaradoEnElArqueoX()
        Using Arqueo As New Frm_ArqueoCaja
            Arqueo.CodApertura = "2"
            Arqueo.CodCaja = "01"
            Arqueo.CodigoVendedorPOS = "1"
            Arqueo.Show()
            Dim Esperado = Arqueo.Controls.Find("Txt_Efectivo", True)(0).Text
            Assert.NotEqual(FormatNumber(0D, 2), Esperado)
            Assert.Equal(Esperado, Arqueo.Controls.Find("Txt_Efectivo1", True)(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub HistoricoDeLaWalletListaSuRecarga()
        Recargar("W0001", "5")
        Using f As New Frm_HistoricoTransaccionesWallets
            f.Txt_CodWallet.Text = "W0001"
            f.Show()
            Dim Grilla = DirectCast(f.Controls.Find("Grd_Wallets", True)(0), DataGridView)
            Assert.Contains(Grilla.Rows.Cast(Of DataGridViewRow)(), Function(r) CStr(r.Cells("Accion").Value) = "RECARGA" AndAlso CDec(r.Cells("MontoTransaccion").Value) = 5D)
        End Using
    End Sub

End Class
