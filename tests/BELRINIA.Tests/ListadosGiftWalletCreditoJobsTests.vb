Imports BELRINIA

' The gift-card, wallet, credit-sale and credit-note listings answer with the store's own cards, wallets and
' documents, narrowed by what the form sends.
<Collection("Globales.Ws")>
Public Class ListadosGiftWalletCreditoJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
    End Sub

    ' A card saved in Gift Cards is listed beside the seed's, both active, with their customer; none is blocked.
    <Fact>
    Public Sub GiftCardsListadasSonLasGuardadasDelCliente()
        Using f As New Frm_GiftCard
            f.Show()
            f.Txt_CodTarjeta.Text = "GC0000000077" : f.Txt_Cliente.Text = "J-30000002" : f.Txt_Descripcion.Text = "GIFTCARD LISTADO" : f.Txt_Saldo.Text = "30"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_ListadoGiftCards
            f.Show()
            Assert.Equal(0, f.Grd_GiftCards.Rows.Count)
            f.txt_cedula.Text = "J-30000002"
            f.Cbo_Estatus.SelectedValue = "1"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"GC0000000001", "GC0000000077"}, ListadosCobrosLibrosJobsTests.Columna(f.Grd_GiftCards, "CodTarjeta"))
            Assert.Equal({"INVERSIONES EL SOL C.A.", "INVERSIONES EL SOL C.A."}, ListadosCobrosLibrosJobsTests.Columna(f.Grd_GiftCards, "NomCliente"))
            Assert.Equal(20D, CDec(f.Grd_GiftCards.Rows(0).Cells("SaldoActual").Value))
            f.Cbo_Estatus.SelectedValue = "0"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(0, f.Grd_GiftCards.Rows.Count)
        End Using
    End Sub

    ' A wallet saved in Wallets is its customer's only one; the seed's W0001 is V-10000001's, active (none inactive), in GW01.
    <Fact>
    Public Sub WalletsListadasSonLasGuardadasDelCliente()
        Using f As New Frm_Wallet
            f.Show()
            f.Txt_CodWallet.Text = "W0008" : f.Txt_GrpWallet.Text = "GW01" : f.Cbo_Moneda.SelectedValue = "USD" : f.Txt_Cliente.Text = "J-30000002"
            f.Txt_Saldo.Text = "0" : f.Txt_SaldoUsd.Text = "0"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_ListadoWallets
            f.Show()
            Assert.Equal(0, f.Grd_Wallets.Rows.Count)
            f.txt_cedula.Text = "J-30000002"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"W0008"}, ListadosCobrosLibrosJobsTests.Columna(f.Grd_Wallets, "CodWallet"))
            f.txt_cedula.Text = "V-10000001"
            f.Cbo_Estatus.SelectedValue = "0"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"W0001:GRUPO EMPLEADOS:10.00:ACTIVA"}, f.Grd_Wallets.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("CodWallet").Value & ":" & r.Cells("NomGrpWallet").Value & ":" & CDec(r.Cells("SaldoUsd").Value).ToString("0.00", Globalization.CultureInfo.InvariantCulture) & ":" & r.Cells("Estado").Value).ToArray())
            f.Cbo_Estatus.SelectedValue = "1"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(0, f.Grd_Wallets.Rows.Count)
        End Using
    End Sub

    ' The credit invoice (type FA) shows its own lines; another seller has no credit sales.
    <Fact>
    Public Sub VentaACreditoMuestraSusLineasDeFactura()
        Using f As New Frm_ListaVentasCredito
            f.Show()
            f.Btn_Aceptar.PerformClick()
            Assert.Equal({"00000104"}, ListadosCobrosLibrosJobsTests.Columna(f.Grd_VentasHDR, "NumTicketFiscal"))
            Assert.Equal({"A002"}, ListadosCobrosLibrosJobsTests.Columna(f.Grd_VentasLINE, "CodArticulo"))
            Assert.Equal(219D, CDec(f.Grd_VentasLINE.Rows(0).Cells("TotalLinea").Value))
            f.Cbo_Vendedores.SelectedValue = "2"
            f.Btn_Aceptar.PerformClick()
            Assert.Equal(0, f.Grd_VentasHDR.Rows.Count)
        End Using
    End Sub

    ' Before any query the lines grid is empty; the day's credit note then shows its line.
    <Fact>
    Public Sub NotasDeCreditoSinConsultaNoTienenLineas()
        Using f As New Frm_ListaNotasCredito
            f.Show()
            Assert.Equal(0, f.GrdLineasNC.Rows.Count)
            f.cbo_nombre.SelectedIndex = 0
            f.Btn_Aceptar.PerformClick()
            Dim limite = Date.Now.AddSeconds(20)
            While f.GrdLineasNC.Rows.Count = 0 AndAlso Date.Now < limite
                Application.DoEvents()
            End While
            Assert.Equal({"A001"}, ListadosCobrosLibrosJobsTests.Columna(f.GrdLineasNC, "CodArticulo"))
        End Using
    End Sub

    ' A credit-note query that fails shows its error instead of nothing. The failed completion is handed to the
    ' form's handler directly, as the proxy raises it, so no other thread's timing decides what is seen.
    <Fact>
    Public Sub NotasDeCreditoConConsultaFallidaMuestranElError()
        Using f As New Frm_ListaNotasCredito
            f.Show()
            Dim Fallo = Activator.CreateInstance(GetType(Servicio.ConsultarNotasCreditoGeneralesCompletedEventArgs), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Object() {Nothing, New Net.WebException("ConnectFailure"), False, Nothing}, Nothing)
            Dim Mostrados = AutorizacionCargasJobsTests.Mensajes(
                Sub() GetType(Frm_ListaNotasCredito).GetMethod("CargarListado", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {Globales.Ws, Fallo}))
            Assert.Equal({"BELRINIA"}, Mostrados)
        End Using
    End Sub
End Class
