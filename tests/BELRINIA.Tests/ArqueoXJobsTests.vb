Imports BELRINIA

' The shift (X) cash count against the stand-in's seed: opening 3 (CAJA 2) sold 58.40 by pago movil on a
' 50.00 cash float.
<Collection("Globales.Ws")>
Public Class ArqueoXJobsTests
    Implements IClassFixture(Of StandInFixture)

    Public Sub New(standIn As StandInFixture)
        Globales.Ws.Url = standIn.Url
        Globales.Usuario = "1"
        Globales.ConfigPOS.CargarParametrizacion()
    End Sub

    ' In the seed's display currency (USD) the count shows the shift's Bs figures in dollars, and the saved count's USD
    ' row holds its Bs row divided by the USD rate.
    <Fact>
    Public Sub ArqueoXMuestraLosMontosDelTurno()
        Dim Tasa = Globales.ConfigPOS.TasaCambio.TasaUsd
        Using Arqueo As New Frm_ArqueoCaja_X With {.CodApertura = "3", .CodCaja = "02", .CodigoVendedorPOS = "1", .NroTurno = 1}
            Arqueo.Show()
            Assert.Equal(FormatNumber(58.4D / Tasa, 2), Arqueo.Controls.Find("Txt_PagoMovil", True)(0).Text)
            CierresPendientesJobsTests.Declarar(Arqueo)
            CierresPendientesJobsTests.Responder(Sub() Arqueo.Btn_cierreX.PerformClick())
        End Using
        Dim Cierre = Globales.Data_Reporte.Tables("CIERRE")
        Assert.Equal(CDec(Cierre.Rows(0)("TotalPagoMovil")) / Tasa, CDec(Cierre.Rows(1)("TotalPagoMovil")))
    End Sub

    ' Arquear Caja's list, as the program opens the X count (a dialog): Aceptar to the closing question after the count
    ' opens that shift's Z count (under Mono the X form used to close first, and the Z count then closed as it opened).
    <Fact>
    Public Sub SiAlCierreTrasElArqueoXAbreElCierreZ()
        Using Pendientes As New Frm_ArqueosX_Pendientes
            Pendientes.Show()
            Assert.True(CierresPendientesJobsTests.Responder(Sub() Pendientes.Btn_EjecutarCierre.PerformClick(), True))
        End Using
    End Sub

    ' Choosing EUR as the display currency shows the printer (X) closing total in euros: the shift's 58.40 Bs cash sale
    ' over the euro rate, not over the dollar rate.
    <Fact>
    Public Sub ArqueoXEnEurosMuestraElTotalDeImpresoraEnEuros()
        Using Arqueo As New Frm_ArqueoCaja_X With {.CodApertura = "3", .CodCaja = "02", .CodigoVendedorPOS = "1", .NroTurno = 1}
            Arqueo.Show()
            Dim Moneda = DirectCast(Arqueo.Controls.Find("cmb_Moneda", True)(0), ComboBox)
            Moneda.SelectedIndex = 2
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Moneda, {EventArgs.Empty})
            Assert.Equal(FormatNumber(58.4D / Globales.ConfigPOS.TasaCambio.TasaEuro, 2), Arqueo.Controls.Find("Txt_TotalCierreX_Fisico", True)(0).Text)
        End Using
    End Sub

    ' A bank total with cents, opened from the X count's bank list and accepted as the amount dialog prefills it, keeps
    ' its cents (the dialog was prefilled with the total rounded to a whole number).
    <Fact>
    Public Sub MontoBancarioAceptadoConservaSusCentimos()
        Dim Transacciones As New DataTable
        Transacciones.Columns.Add("FormaPago", GetType(String))
        Transacciones.Columns.Add("Total", GetType(Decimal))
        Transacciones.Rows.Add("Transferencia", 1234.56D)
        ' The default instance, as the X count opens it and the amount dialog writes back to it.
        Dim Bancos = BELRINIA.My.MyProject.Forms.Frm_BancoArqueo
        Bancos.Dt_TransaccionesBanco = Transacciones
        Try
            Bancos.Show()
            Bancos.Grd_Bancos.CurrentCell = Bancos.Grd_Bancos.Rows(0).Cells("Total")
            AutorizacionCargasJobsTests.EnModal(Of Frm_Monto)(
                Sub() GetType(Frm_BancoArqueo).GetMethod("ModificarCeldaSeleccionada", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Bancos, Nothing),
                Sub(Monto) Monto.Btn_Aceptar.PerformClick())
            Assert.Equal(1234.56D, CDec(Transacciones.Rows(0)("Total")))
            Assert.Equal(FormatNumber(1234.56D, 2), Bancos.Txt_Total.Text)
        Finally
            Bancos.Close()
        End Try
    End Sub

End Class
