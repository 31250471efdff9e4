Imports BELRINIA

' Balances the stand-in keeps: a cash drop approved in the vault's list, a vault outflow taking from its box's
' balance, a wallet top-up taking from its group's pool, and a wallet's history and its listing opening at the balance
' before it.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class BovedaWalletSaldosJobsTests
    Implements IClassFixture(Of StandInFixture)

    ''' <summary>
    ''' Checks balances kept by the server the class fixture points Globales.Ws at: approving a cash
    ''' drop, a vault outflow lowering its box's balance, a wallet top-up drawing on its group,
    ''' wallet debits showing in the history and listing, and removing a line from a vault income.
    ''' The constructor sets the proxy, user 1 and the POS parametrisation before any form is built.
    ''' Aceptando accepts the program's dialogs while an action runs, and GuardarEgreso is shared so
    ''' other classes can save an outflow. Some checks are absolute figures, so they depend on what
    ''' other tests sharing the fixture changed before.
    ''' </summary>
    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' Runs accion with a timer that accepts each message dialog that opens meanwhile.
    Private Shared Sub Aceptando(accion As Action)
        ' Unlike Mensajes it records nothing and only accepts the program's own dialog, leaving
        ' message boxes alone.
        Dim Reloj As New Timer With {.Interval = 50}
        AddHandler Reloj.Tick,
            Sub()
                Dim Dialogo = Application.OpenForms.OfType(Of FrmMensaje_SoloAceptar)().FirstOrDefault(Function(x) x.Visible)
                If Dialogo IsNot Nothing Then Dialogo.BtnAceptar.PerformClick()
            End Sub
        Reloj.Start()
        Try
            accion()
        Finally
            Reloj.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub PaseABovedaAprobadoQuedaAprobado()
        Using f As New Frm_ListaPaseBoveda
            f.Show()
            f.cbo_EstatusPase.Text = "Todos"
            f.Btn_Aceptar.PerformClick()
            Dim Fila = f.Data_Auditoria.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("NroPase").Value) = "PB-1")
            ' Approve acts on the current row, so the cell is set on PB-1 found by number, not by
            ' position.
            f.Data_Auditoria.CurrentCell = Fila.Cells("NroPase")
            Aceptando(Sub() f.btn_aprueba.PerformClick())
            ' The row is looked up again, so the check still finds PB-1 if approving rebinds the
            ' grid.
            Fila = f.Data_Auditoria.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("NroPase").Value) = "PB-1")
            Assert.Equal("Aprobado", Fila.Cells("Status").Value)
        End Using
    End Sub

    ' Saves a vault outflow (the first type, reason, box and currency) of the amount to supplier P001 in the form.
    Friend Shared Sub GuardarEgreso(f As Frm_MovimientosBoveda, Monto As String)
        ' The caller creates and disposes the form; the helper shows it itself before setting any
        ' combo.
        f.Show()
        f.cbo_TipoMovimiento.SelectedIndex = 0
        f.Cbo_Motivo.SelectedIndex = 0
        f.Cbo_NomTenedorV.SelectedIndex = 0
        f.Cbo_moneda.SelectedIndex = 0
        f.Txt_monto.Text = Monto
        ' The amount is added as a line before the supplier is looked up and the movement is
        ' saved.
        f.Btn_Agregar.PerformClick()
        f.BuscarProvedor("P001")
        f.Btn_Guardar.PerformClick()
    End Sub

    <Fact>
    Public Sub EgresoDeBovedaRestaDelSaldoDeLaCaja()
        Using f As New Frm_MovimientosBoveda
            GuardarEgreso(f, "250")
        End Using
        ' Select returns a DataRow array; indexing it throws if box 01 has no Bs row.
        Dim Saldo = Globales.Ws.GetBuscarSaldoDisponible("01").Tables(0).Select("CodigoMoneda = 'Bs'")(0)
        ' An absolute figure, unlike the wallet tests' before-and-after readings.
        Assert.Equal(750D, CDec(Saldo("Saldo")))
    End Sub

    <Fact>
    Public Sub RecargaDeWalletRestaDelSaldoDeSuGrupo()
        CierreZWalletsJobsTests.Recargar("W0001", "5")
        ' The group's pool is checked as an absolute 95 after a top-up of 5 to wallet W0001.
        Assert.Equal(95D, CDec(Globales.Ws.GetGrupoWalletByCodigo("GW01").Tables(0).Rows(0)("Saldo")))
    End Sub

    <Fact>
    Public Sub HistoricoDeLaWalletAbreConElSaldoAntesDeSusMovimientos()
        Using f As New Frm_DebitoWallet
            f.Show()
            f.BuscarWallet("W0001")
            ' A debit is saved first so the history has at least one movement and Movido cannot be
            ' zero.
            f.Txt_MontoDebitar.Text = "2"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_HistoricoTransaccionesWallets
            ' The wallet code is set before Show so that loading the history uses it.
            f.Txt_CodWallet.Text = "W0001"
            f.Show()
            ' Controls.Find searches nested containers, since the grid may not sit directly on the
            ' form.
            Dim Grilla = DirectCast(f.Controls.Find("Grd_Wallets", True)(0), DataGridView)
            ' Debit notes count as negative and every other action as positive: an opening of 10
            ' with one debit of 2 gives Movido -2 and a balance of 8.
            Dim Movido = Grilla.Rows.Cast(Of DataGridViewRow)().Sum(Function(r) CDec(r.Cells("MontoTransaccion").Value) * If(CStr(r.Cells("Accion").Value) = "NOTA DE DEBITO", -1D, 1D))
            ' The text boxes are parsed as en-US currency so symbols and thousands separators are
            ' accepted.
            Dim Inicial = Decimal.Parse(f.Txt_SaldoInicial.Text, Globalization.NumberStyles.Currency, Globalization.CultureInfo.GetCultureInfo("en-US"))
            Dim Actual = Decimal.Parse(f.Txt_Balance.Text, Globalization.NumberStyles.Currency, Globalization.CultureInfo.GetCultureInfo("en-US"))
            Assert.NotEqual(0D, Movido)
            Assert.Equal(Actual, Inicial + Movido)
        End Using
    End Sub

    <Fact>
    Public Sub ListadoDeTransaccionesDeWalletMuestraSuDebito()
        Using f As New Frm_DebitoWallet
            f.Show()
            f.BuscarWallet("W0001")
            f.Txt_MontoDebitar.Text = "3"
            f.Btn_Guardar.PerformClick()
        End Using
        Using f As New Frm_ListadoTransaccionesWallets
            f.Show()
            ' The period is today to today for wallet W0001 and every action type.
            f.Consultar("W0001", "", Date.Today, Date.Today, True, "TODAS")
            Dim Filas = f.Grd_Wallets.Rows.Cast(Of DataGridViewRow)()
            Dim Movido = Filas.Sum(Function(r) CDec(r.Cells("MontoTransaccion").Value) * If(CStr(r.Cells("Accion").Value) = "NOTA DE DEBITO", -1D, 1D))
            Dim Inicial = Decimal.Parse(f.Txt_SaldoInicial.Text, Globalization.NumberStyles.Currency, Globalization.CultureInfo.GetCultureInfo("en-US"))
            Dim Actual = Decimal.Parse(f.Txt_Balance.Text, Globalization.NumberStyles.Currency, Globalization.CultureInfo.GetCultureInfo("en-US"))
            ' The debit of 3 saved above must be among the listed rows.
            Assert.Contains(Filas, Function(r) CStr(r.Cells("Accion").Value) = "NOTA DE DEBITO" AndAlso CDec(r.Cells("MontoTransaccion").Value) = 3D)
            Assert.Equal(Actual, Inicial + Movido)
        End Using
    End Sub

    ' Eliminar on a vault income takes the selected currency's line out of the movement.
    <Fact>
    Public Sub IngresoDeBovedaQuitaLaLineaEliminada()
        Using f As New Frm_MovimientosBovedaIngresos
            f.Show()
            f.cbo_TipoMovimiento.SelectedIndex = 0
            f.Cbo_Motivo.SelectedIndex = 0
            f.Cbo_NomTenedorV.SelectedIndex = 0
            f.Cbo_moneda.SelectedIndex = 0
            f.Txt_monto.Text = "40"
            f.Btn_Agregar.PerformClick()
            ' A second line in the second currency, so the two rows can be told apart by amount.
            f.Cbo_moneda.SelectedIndex = 1
            f.Txt_monto.Text = "5"
            f.Btn_Agregar.PerformClick()
            ' Row 1, the 5 line, becomes current, since Eliminar takes out the current row's line.
            f.Data_Auditoria.CurrentCell = f.Data_Auditoria.Rows(1).Cells("Monto")
            f.Btn_Eliminar.PerformClick()
            Assert.Equal(1, f.Data_Auditoria.Rows.Count)
            ' Only the first line, 40 in the first currency, remains.
            Assert.Equal(40D, CDec(f.Data_Auditoria.Rows(0).Cells("Monto").Value))
        End Using
    End Sub

End Class
