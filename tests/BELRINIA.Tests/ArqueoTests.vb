Imports System.Reflection
Imports BELRINIA

' The cash count's movement lists (Frm_ListaMov) against the stand-in's seed: opening 2 holds two cash
' payments (50.00 and 41.25) and an advance; opening 3 another cash payment.
' One collection: these classes point the program's one shared proxy (Globales.Ws) at their own stand-in.
<Collection("Globales.Ws")>
Public Class ArqueoTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        GetType(Frm_ListaMov).Assembly.GetType("BELRINIA.Globales").GetField("Ws", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing).Url = standIn.Url
    End Sub

    <Fact>
    Public Sub ListaMovTotalizaLosCobrosDeUnaApertura()
        Using Lista As New Frm_ListaMov
            Lista.Caso = "Efectivo"
            Lista.CodApertura = "2"
            Lista.CodigoVendedorPOS = "1"
            Lista.NroTurno = 1
            Lista.TipoReporte = "Z"
            Lista.Show()
            Assert.Equal(2, DirectCast(Lista.Controls("Data_Movimientos"), DataGridView).Rows.Count)
            Assert.Equal(FormatNumber(91.25D, 2), Lista.Controls("txt_Total").Text)
        End Using
    End Sub

    <Fact>
    Public Sub EnlaceDelArqueoZAbreSusMovimientos()
        Dim Visto As String = ""
        Dim Total As String = ""
        ' The list is modal: a timer of the same thread reads it once it is open and closes it.
        Dim Reloj As New Timer With {.Interval = 50}
        AddHandler Reloj.Tick, Sub()
                                   Dim Lista = Application.OpenForms.OfType(Of Frm_ListaMov)().FirstOrDefault()
                                   If Lista Is Nothing OrElse Not Lista.Visible Then Return
                                   Reloj.Stop()
                                   Visto = Lista.Caso & "|" & Lista.TipoReporte
                                   Total = Lista.Controls("txt_Total").Text
                                   Lista.Close()
                               End Sub
        Using Arqueo As New Frm_ArqueoCaja
            Arqueo.CodApertura = "2"
            Arqueo.CodigoVendedorPOS = "1"
            Dim Enlace = DirectCast(Arqueo.Controls.Find("Lnk_Anticipo", True)(0), LinkLabel)
            Reloj.Start()
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Enlace, {New LinkLabelLinkClickedEventArgs(Enlace.Links(0))})
        End Using
        Assert.Equal("Anticipo|Z", Visto)
        Assert.Equal(FormatNumber(30D, 2), Total)
    End Sub

    ' With "restar vueltos" on, the Z count's expected total is its subtotal less the opening float and less the change
    ' given (opening 2 gave 2.00 by pago móvil and 3.00 by OM transfer), not plus it.
    <Fact>
    Public Sub ArqueoZRestaLosVueltosDelTotalTeorico()
        Globales.ConfigPOS.CargarParametrizacion()
        Dim Antes = Globales.ConfigPOS.RestarVueltosArqueo
        Globales.ConfigPOS.RestarVueltosArqueo = True
        Try
            Using Arqueo As New Frm_ArqueoCaja With {.CodApertura = "2", .CodCaja = "01", .CodigoVendedorPOS = "1", .NroTurno = 1}
                Arqueo.Show()
                Dim Monto = Function(Nombre As String) CDec(Arqueo.Controls.Find(Nombre, True)(0).Text)
                Dim Vueltos = Monto("Txt_VueltoPagoMovil") + Monto("Txt_VueltoMerchant") + Monto("Txt_VueltoTransferencia") + Monto("Txt_VueltoTransferenciaOM")
                Assert.NotEqual(0D, Vueltos)
                Assert.Equal(FormatNumber(Monto("Txt_SubTotalArqueoT") - Monto("Txt_MontoApertura") - Vueltos, 2), Arqueo.Controls.Find("Txt_TotalArqueoTeorico", True)(0).Text)
            End Using
        Finally
            Globales.ConfigPOS.RestarVueltosArqueo = Antes
        End Try
    End Sub

    ' The Z count's expected subtotal adds the shift's euro and peso transfers (the expected column), not the ones the
    ' cashier counted.
    <Fact>
    Public Sub ArqueoZSumaLasTransferenciasEnEurosYPesosDelTurno()
        Using Arqueo As New Frm_ArqueoCaja With {.CodApertura = "2", .CodCaja = "01", .CodigoVendedorPOS = "1", .NroTurno = 1}
            Arqueo.Show()
            Dim Caja = Function(Nombre As String) Arqueo.Controls.Find(Nombre, True)(0)
            Dim Sumar = Sub() GetType(Frm_ArqueoCaja).GetMethod("SumaArqueoTeorico", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Arqueo, Nothing)
            Sumar()
            Dim Antes = CDec(Caja("Txt_SubTotalArqueoT").Text)
            Caja("Txt_transEUROS").Text = FormatNumber(CDec(Caja("Txt_transEUROS").Text) + 7D, 2)
            Caja("Txt_transPESOS").Text = FormatNumber(CDec(Caja("Txt_transPESOS").Text) + 5D, 2)
            Sumar()
            Assert.Equal(FormatNumber(Antes + 12D, 2), Caja("Txt_SubTotalArqueoT").Text)
            ' Shown in another currency, the counted euro transfer's difference (10.00 Bs over none expected) is converted
            ' as the counted amount is, not left in Bs.
            Dim Cierre = DirectCast(GetType(Frm_ArqueoCaja).GetField("DataArqueo", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Arqueo), DataSet).Tables("CIERRE").Rows(0)
            Cierre("TransferenciaEuros") = 0D : Cierre("TransferenciaEuros1") = 10D : Cierre("TransferenciaEuros2") = 10D
            Dim Moneda = DirectCast(Caja("cmb_Moneda"), ComboBox)
            Moneda.SelectedIndex = 1
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Moneda, {EventArgs.Empty})
            Assert.NotEqual(FormatNumber(10D, 2), Caja("Txt_transEUROS1").Text)
            Assert.Equal(Caja("Txt_transEUROS1").Text, Caja("Txt_transEUROS2").Text)
        End Using
    End Sub

End Class
